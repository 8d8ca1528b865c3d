// Stand-in for the CabLib cabinet extraction library (namespace CabLib), which is not a package.
// Extract.ExtractFile hands on to the served SharpZipLib for the archives it reads (zip); a Microsoft
// cabinet (MSCF) or any other file is refused with an exception, as a failed extraction would be.
using System;
using System.IO;
using ICSharpCode.SharpZipLib.Zip;

namespace CabLib
{
    public class Extract
    {
        /// <summary>Extracts every file of the archive at <paramref name="archive"/> into <paramref name="targetFolder"/>.</summary>
        public void ExtractFile(string archive, string targetFolder)
        {
            if (!File.Exists(archive))
                throw new FileNotFoundException("The file to extract does not exist.", archive);
            using (var s = File.OpenRead(archive))
            {
                var sig = new byte[4];
                if (s.Read(sig, 0, 4) < 4 || sig[0] != (byte)'P' || sig[1] != (byte)'K')
                    throw new NotSupportedException("'" + archive + "' is not an archive this extractor can read (only zip is supported).");
            }
            Directory.CreateDirectory(targetFolder);
            new FastZip().ExtractZip(archive, targetFolder, null);
        }
    }
}
