// Stand-in for the Microsoft Report Viewer WinForms control (namespace Microsoft.Reporting.WinForms),
// which no registry serves. A report renderer is not rebuilt: ReportViewer is a plain Control that
// keeps the report definition (embedded resource or path), data sources and parameters it is given,
// reads from the .rdlc the data sets and parameters it declares, and on RefreshReport shows the
// parameters and the rows of each data source plainly in a grid. Only the members 003_HD35APS uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
    public class ReportParameter
    {
        public ReportParameter(string name, string value) : this(name, value, true) { }
        public ReportParameter(string name, string value, bool visible) { Name = name; Value = value; Visible = visible; }
        public string Name { get; }
        public string Value { get; }
        public bool Visible { get; }
    }

    public class ReportDataSource
    {
        public string Name { get; set; } = "";
        /// <summary>A DataTable, a BindingSource or any list the grid can show.</summary>
        public object Value { get; set; }
    }

    public class LocalReport
    {
        readonly Dictionary<string, ReportParameter> parameters = new Dictionary<string, ReportParameter>(StringComparer.OrdinalIgnoreCase);
        public Collection<ReportDataSource> DataSources { get; } = new Collection<ReportDataSource>();
        public string ReportEmbeddedResource { get; set; }
        public string ReportPath { get; set; }
        public bool EnableExternalImages { get; set; }
        public IEnumerable<ReportParameter> Parameters => parameters.Values;

        public void SetParameters(ReportParameter parameter) => SetParameters(new[] { parameter });
        public void SetParameters(IEnumerable<ReportParameter> values)
        {
            XElement def = Definition();
            foreach (ReportParameter p in values)
            {
                if (!def.Descendants().Any(e => e.Name.LocalName == "ReportParameter" && (string)e.Attribute("Name") == p.Name))
                    throw new InvalidOperationException("An attempt was made to set a report parameter '" + p.Name + "' that is not defined in this report.");
                parameters[p.Name] = p;
            }
        }

        public void Refresh() { }

        /// <summary>The report definition (.rdlc), from ReportPath if set, else from the embedded resource of the program.</summary>
        internal XElement Definition()
        {
            if (!string.IsNullOrEmpty(ReportPath))
                return XDocument.Load(ReportPath).Root;
            if (string.IsNullOrEmpty(ReportEmbeddedResource))
                throw new InvalidOperationException("The report definition for report 'Main Report' has not been specified.");
            Assembly asm = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            foreach (Assembly a in new[] { asm }.Concat(AppDomain.CurrentDomain.GetAssemblies()))
            {
                if (a.IsDynamic) continue;
                using (Stream s = a.GetManifestResourceStream(ReportEmbeddedResource))
                    if (s != null) return XDocument.Load(s).Root;
            }
            throw new FileNotFoundException("The report definition '" + ReportEmbeddedResource + "' is not embedded in the program.");
        }
    }

    public class ReportViewer : Control
    {
        readonly Label header = new Label { Dock = DockStyle.Top, AutoSize = true };
        readonly DataGridView grid = new DataGridView
        {
            Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        };

        public ReportViewer()
        {
            Controls.Add(grid);
            Controls.Add(header);
            grid.Click += (s, e) => OnClick(e);
            // The columns are made when the grid binds: their headers are the captions the program set.
            grid.DataBindingComplete += (s, e) =>
            {
                if (grid.DataSource is DataTable shown)
                    foreach (DataGridViewColumn c in grid.Columns) c.HeaderText = shown.Columns[c.DataPropertyName].Caption;
            };
        }

        public LocalReport LocalReport { get; } = new LocalReport();
        public BorderStyle BorderStyle { get; set; }

        /// <summary>Loads the definition, checks every data set it declares has its data source, and shows the rows.</summary>
        public void RefreshReport()
        {
            XElement def = LocalReport.Definition();
            var table = new DataTable();
            foreach (XElement ds in def.Descendants().Where(e => e.Name.LocalName == "DataSet"))
            {
                string name = (string)ds.Attribute("Name");
                ReportDataSource source = LocalReport.DataSources.FirstOrDefault(d => string.Equals(d.Name, name, StringComparison.OrdinalIgnoreCase));
                if (source == null)
                    throw new InvalidOperationException("A data source instance has not been supplied for the data source '" + name + "'.");
                var fields = ds.Descendants().Where(e => e.Name.LocalName == "Field").Select(e => (string)e.Attribute("Name")).ToList();
                DataTable rows = Rows(source.Value);
                var shown = rows.Columns.Cast<DataColumn>().Where(c => fields.Count == 0 || fields.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase)).ToList();
                table = rows.DefaultView.ToTable(false, shown.Select(c => c.ColumnName).ToArray());
                foreach (DataColumn c in shown) table.Columns[c.ColumnName].Caption = c.Caption;
            }
            header.Text = string.Join(Environment.NewLine, LocalReport.Parameters.Where(p => p.Visible).Select(p => p.Name + ": " + p.Value));
            grid.DataSource = table;
        }

        static DataTable Rows(object value)
        {
            if (value is BindingSource bs) value = bs.List is DataView v ? v.Table : (object)bs.List;
            if (value is DataTable dt) return dt;
            if (value is DataView dv) return dv.ToTable();
            var t = new DataTable();
            if (value is IEnumerable list)
            {
                t.Columns.Add("Value");
                foreach (object o in list) t.Rows.Add(Convert.ToString(o));
            }
            return t;
        }
    }
}
