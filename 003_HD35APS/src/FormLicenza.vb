''' <summary>
''' This dialog shows the end-user licence in a text box that fills the fixed-size window, anchored
''' on all four sides, above a single close button. All text is set in Load, and any activity on the
''' window resets the screensaver timeout.
''' </summary>
Public Class FormLicenza

    ''' <summary>
    ''' Despite its name, this handles both Move and Resize. MinimumSize and MaximumSize are both
    ''' 470x312, so the user cannot drag the window to a new size. Resize fires mainly while the
    ''' window is being created and laid out, and Move fires when it is dragged or placed at the
    ''' centre of the screen. Either one counts as activity for the screensaver.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        ' Move is raised over and over while the user drags the window, so this call runs many
        ' times per drag. Whatever ReinizializzaTimeoutScreenSaver does has to stay cheap. The
        ' same timeout is also reset from Button2_Click and from the MouseClick handler below, so
        ' all three paths share the one screensaver state kept outside this form.
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Load fires once per window creation. The title, caption and licence text are rebuilt from
    ''' scratch each time, so a new instance picks up the current Language.
    ''' </summary>
    Private Sub FormLicenza_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' StringaTesto returns the window title for the current language, and index 17 selects
        ' which string. It is set at load, so the title follows the language active when the form
        ' is created, not one chosen later.
        Me.Text = StringaTesto(17)

        ' This replaces the designer caption "Cancel" with the localized string at index 6. The
        ' button's image sits at the left and its text at the right, so a much longer caption can
        ' overlap the image in the 113-pixel-wide button.
        Button2.Text = StringaTesto(6)

        ' Only the exact value "ITA" selects the Italian text. Any other value gets the English
        ' text, including an empty Language. A Nothing Language does too, because VB compares
        ' Nothing as an empty string. A new language needs another branch here, since the text
        ' comes from neither StringaTesto nor resources.
        If Language <> "ITA" Then
            ' The English text has its own vbCrLf break roughly every 80 characters, and blank
            ' lines separate the sections. Assigning Text replaces the whole contents as plain
            ' text, so no formatting survives. Licence wording changes must be made in both
            ' branches by hand. The two texts are kept separately and do not share line layout.
            RichTextBox1.Text = "MiriLia" & vbCrLf &
    "End User Licence Agreement" & vbCrLf &
    "Please return the accompanying registration form to receive registration" & vbCrLf &
    "benefits." & vbCrLf &
    "NOTICE TO USER: PLEASE READ THIS LICENCE CAREFULLY.  BY USING ALL OR ANY PORTION" & vbCrLf &
    "OF THE SOFTWARE YOU ACCEPT ALL THE TERMS AND CONDITIONS OF THIS AGREEMENT," & vbCrLf &
    "INCLUDING IN PARTICULAR THE LIMITATIONS ON: USE CONTAINED IN SECTION 2;" & vbCrLf &
    "TRANSFERABILITY IN SECTION 4; WARRANTY IN SECTION 5; AND LIABILITY IN SECTION 6." & vbCrLf &
    "IF YOU ACQUIRED THE SOFTWARE ON TANGIBLE MEDIA (e.g. CD) WITHOUT AN OPPORTUNITY" & vbCrLf &
    "TO REVIEW THIS LICENCE AND YOU DO NOT ACCEPT THIS AGREEMENT, YOU MAY OBTAIN A" & vbCrLf &
    "REFUND OF THE AMOUNT YOU ORIGINALLY PAID IF YOU: (A) DO NOT USE THE SOFTWARE AND" & vbCrLf &
    "(B) RETURN IT, WITH PROOF OF PAYMENT, TO THE LOCATION FROM WHICH IT WAS OBTAINED" & vbCrLf &
    "WITHIN THIRTY (30) DAYS FROM THE PURCHASE DATE." & vbCrLf &
    "" & vbCrLf &
    "1. Definitions. ""Software"" means (a) all of the contents of the files, disk(s)," & vbCrLf &
    "CD-ROM(s) or any other media with which this Agreement is provided, including" & vbCrLf &
    "but not limited to (i) MiriLia or third party computer information or software;" & vbCrLf &
    "(ii) digital images, stock photographs, clip art, sounds or other artistic works" & vbCrLf &
    "(""Stock Files""); (iii) related explanatory written materials or files" & vbCrLf &
    "(""Documentation""); and (iv) fonts; and (b) upgrades, modified versions, updates," & vbCrLf &
    "additions, and copies of the Software, if any, licensed to you by MiriLia" & vbCrLf &
    "(collectively, ""Updates"").  ""Use"" or ""Using"" means to access, install, download," & vbCrLf &
    "copy or otherwise benefit from using the functionality of the Software in" & vbCrLf &
    "accordance with the Documentation.  ""Permitted Number"" means one (1) unless" & vbCrLf &
    "otherwise indicated under a valid licence (e.g. volume licence) granted by" & vbCrLf &
    "MiriLia.  ""Computer"" means an electronic device that accepts information in" & vbCrLf &
    "digital or similar form and manipulates it for a specific result based on a" & vbCrLf &
    "sequence of instructions.  ""MiriLia"" means MiriLia S.r.l. Via Esempio 1," & vbCrLf &
    "00000 Cittadina, Provincia, Italy." & vbCrLf &
    "" & vbCrLf &
    "2. Software Licence.  As long as you comply with the terms of this End User" & vbCrLf &
    "Licence Agreement (the ""Agreement""), MiriLia grants you a non-exclusive licence" & vbCrLf &
    "to Use the Software for the purposes described in the Documentation.  Some third" & vbCrLf &
    "party materials included in the Software may be subject to other terms and" & vbCrLf &
    "conditions, which are typically found in a ""Read Me"" file located near such" & vbCrLf &
    "materials." & vbCrLf &
    "2.1. General Use.  You may install and Use a copy of the Software on your" & vbCrLf &
    "compatible computer;" & vbCrLf &
    "2.2. Server Use.  You may install one copy of the Software on your computer file" & vbCrLf &
    "server for the purpose of downloading and installing the Software onto other" & vbCrLf &
    "computers within your internal network. No other network use is permitted," & vbCrLf &
    "including but not limited to, using the Software either directly or through" & vbCrLf &
    "commands, data or instructions from or to a computer not part of your internal" & vbCrLf &
    "network, for internet or web hosting services or by any user not licensed to use" & vbCrLf &
    "this copy of the Software through a valid licence from MiriLia;" & vbCrLf &
    "2.3. Backup Copy.  You may make the backup copy of the Software. You may not" & vbCrLf &
    "transfer the rights to a backup copy unless you transfer all rights in the" & vbCrLf &
    "Software as provided under Section 4." & vbCrLf &
    "2.4. Stock Files and Fonts.  Unless stated otherwise in the ""Read-Me"" files" & vbCrLf &
    "associated with the Stock Files, which may include specific rights and" & vbCrLf &
    "restrictions with respect to such materials, you may display, modify, reproduce" & vbCrLf &
    "and distribute any of the Stock Files included with the Software.  However, you" & vbCrLf &
    "may not distribute the Stock Files on a stand-alone basis, i.e., in" & vbCrLf &
    "circumstances in which the Stock Files constitute the primary value of the" & vbCrLf &
    "product being distributed.  Stock Files may not be used in the production of" & vbCrLf &
    "libellous, defamatory, fraudulent, lewd, obscene or pornographic material or any" & vbCrLf &
    "material that infringes upon any third party intellectual property rights or in" & vbCrLf &
    "any otherwise illegal manner.  You may not claim any trademark rights in the" & vbCrLf &
    "Stock Files or derivative works thereof.  If the Software includes font software" & vbCrLf &
    "the above mentioned rules apply as well." & vbCrLf &
    "" & vbCrLf &
    "2.5 As the software HD35AP-S by MiriLia is included in this software, (i) the" & vbCrLf &
    "installation system for this software can be personalized in accordance with the" & vbCrLf &
    "restrictions stated in the Site www.vendor.example (ex.: installation of further" & vbCrLf &
    "personalization files of MiriLia instruments); however either the installation" & vbCrLf &
    "program cannot be changed or modified or a new one cannot be created for each" & vbCrLf &
    "software; (ii)this Software is given under licence and distributed by MiriLia" & vbCrLf &
    "only in connection with its measuring instruments, data loggers." & vbCrLf &
    "" & vbCrLf &
    "3. Intellectual Property Rights. The Software and any copy that you are" & vbCrLf &
    "authorized by MiriLia to make are the intellectual property of MiriLia and its" & vbCrLf &
    "suppliers. The structure, organization and code of the Software are the valuable" & vbCrLf &
    "trade secrets and confidential information of MiriLia and its suppliers. The" & vbCrLf &
    "Software is protected by copyright, including United States Copyright Law," & vbCrLf &
    "international treaty provisions and applicable laws in the country in which it" & vbCrLf &
    "is being used. You may not copy the Software, except as set forth in Section 2" & vbCrLf &
    "(""Software Licence""). Any copies that you are permitted to make pursuant to this" & vbCrLf &
    "Agreement must contain the same copyright and other proprietary notices that" & vbCrLf &
    "appear on or in the Software. You agree not to modify, adapt or translate the" & vbCrLf &
    "Software. You also agree not to reverse engineer, decompile, disassemble or" & vbCrLf &
    "otherwise attempt to discover the source code of the Software except for cases" & vbCrLf &
    "where you may be expressly permitted to decompile under applicable law, if it is" & vbCrLf &
    "essential to do so in order to achieve operability of the Software with another" & vbCrLf &
    "software program, and you have first requested MiriLia to provide the" & vbCrLf &
    "information necessary to achieve such operability and MiriLia has not made such" & vbCrLf &
    "information available. MiriLia has the right to impose reasonable conditions" & vbCrLf &
    "and to request a reasonable fee before providing such information. Any" & vbCrLf &
    "information supplied by MiriLia or obtained by you, as permitted hereunder, may" & vbCrLf &
    "only be used by you for the purpose described herein and may not be disclosed to" & vbCrLf &
    "any third party or used to create any software which is substantially similar to" & vbCrLf &
    "the expression of the MiriLia Software. Requests for information should be" & vbCrLf &
    "directed to the MiriLia Customer Support Department. Trademarks shall be used" & vbCrLf &
    "in accordance with accepted trademark practice, including identification of" & vbCrLf &
    "trademarks owners' names. Trademarks can only be used to identify printed output" & vbCrLf &
    "produced by the Software and such use of any trademark does not give you any" & vbCrLf &
    "rights of ownership in that trademark. Except as expressly stated above, this" & vbCrLf &
    "Agreement does not grant you any intellectual property rights in the Software." & vbCrLf &
    "" & vbCrLf &
    "4. Transfer. You may not rent, lease, sublicense or authorize all or any portion" & vbCrLf &
    "of the Software to be copied onto another user’s computer except as may be" & vbCrLf &
    "expressly permitted herein. You may, however, transfer all your rights to Use" & vbCrLf &
    "the Software to another person or legal entity provided that: (a) you also" & vbCrLf &
    "transfer this Agreement, the Software and all other software or hardware bundled" & vbCrLf &
    "or pre-installed with the Software, including all copies, Updates and prior" & vbCrLf &
    "versions, and all copies of font software converted into other formats, to such" & vbCrLf &
    "person or entity; (b) you retain no copies, including backups and copies stored" & vbCrLf &
    "on a computer; and (c) the receiving party accepts the terms and conditions of" & vbCrLf &
    "this Agreement and any other terms and conditions upon which you legally" & vbCrLf &
    "purchased a licence to the Software. Notwithstanding the foregoing, you may not" & vbCrLf &
    "transfer education, pre-release, or not for resale copies of the Software." & vbCrLf &
    "" & vbCrLf &
    "5. NO WARRANTY.  The Software is being delivered to you ""AS IT IS"" and MiriLia" & vbCrLf &
    "makes no warranty as to its use or performance.  MIRILIA AND ITS SUPPLIERS DO" & vbCrLf &
    "NOT AND CANNOT WARRANT THE PERFORMANCE OR RESULTS YOU MAY OBTAIN BY USING THE" & vbCrLf &
    "SOFTWARE.  EXCEPT FOR ANY WARRANTY, CONDITION, REPRESENTATION OR TERM TO THE" & vbCrLf &
    "EXTENT TO WHICH THE SAME CANNOT OR MAY NOT BE EXCLUDED OR LIMITED BY LAW" & vbCrLf &
    "APPLICABLE TO YOU IN YOUR JURISDICTION, MIRILIA AND ITS SUPPLIERS MAKE NO" & vbCrLf &
    "WARRANTIES, CONDITIONS, REPRESENTATIONS, OR TERMS (EXPRESS OR IMPLIED WHETHER BY" & vbCrLf &
    "STATUTE, COMMON LAW, CUSTOM, USAGE OR OTHERWISE) AS TO ANY MATTER INCLUDING" & vbCrLf &
    "WITHOUT LIMITATION NON-INFRINGEMENT OF THIRD PARTY RIGHTS, MERCHANTABILITY," & vbCrLf &
    "INTEGRATION, SATISFACTORY QUALITY, OR FITNESS FOR ANY PARTICULAR PURPOSE." & vbCrLf &
    "Besides you acknowledge that the supplied Software can contain malfunctions," & vbCrLf &
    "errors and other problems which can cause malfunctions of the system or any" & vbCrLf &
    "other kind of problem and data loss. MiriLia refuses any kind of warranty" & vbCrLf &
    "obligation or responsibility. You acknowledge that MiriLia made no promise and" & vbCrLf &
    "no warranty to anybody about the notice or the future availability of Software" & vbCrLf &
    "updatings compatible with new hardware or new operating systems; therefore" & vbCrLf &
    "MiriLia has no explicit or implicit obligation to supply updatings." & vbCrLf &
    "" & vbCrLf &
    "" & vbCrLf &
    "6. LIMITATION OF LIABILITY. IN NO EVENT WILL MIRILIA OR ITS SUPPLIERS BE LIABLE" & vbCrLf &
    "TO YOU FOR ANY DAMAGES, CLAIMS OR COSTS WHATSOEVER OR ANY CONSEQUENTIAL," & vbCrLf &
    "INDIRECT, INCIDENTAL DAMAGES, OR ANY LOST PROFITS OR LOST SAVINGS, EVEN IF A" & vbCrLf &
    "MIRILIA REPRESENTATIVE HAS BEEN ADVISED OF THE POSSIBILITY OF SUCH LOSS," & vbCrLf &
    "DAMAGES, CLAIMS OR COSTS OR FOR ANY CLAIM BY ANY THIRD PARTY.  THE FOREGOING" & vbCrLf &
    "LIMITATIONS AND EXCLUSIONS APPLY TO THE EXTENT PERMITTED BY APPLICABLE LAW IN" & vbCrLf &
    "YOUR JURISDICTION.  MIRILIA'S AGGREGATE LIABILITY AND THAT OF ITS SUPPLIERS" & vbCrLf &
    "UNDER OR IN CONNECTION WITH THIS AGREEMENT, IN CASES OF BOTH CONTRACTUAL AND" & vbCrLf &
    "NON-CONTRACTUAL DAMAGE OR DAMAGE OF ANY OTHER TYPE (EXCEPT WILFUL DAMAGE OR" & vbCrLf &
    "SERIOUS FAULT) SHALL BE LIMITED TO THE AMOUNT PAID FOR THE SOFTWARE, IF ANY." & vbCrLf &
    "For further information, please see the jurisdiction specific information at the" & vbCrLf &
    "end of this Agreement, if any, or contact MiriLia's Customer Support" & vbCrLf &
    "Department." & vbCrLf &
    "" & vbCrLf &
    "7. Export Rules. You agree that the Software will not be shipped, transferred or" & vbCrLf &
    "exported into any country or used in any manner prohibited, according to the" & vbCrLf &
    "export rules in force in your local jurisdiction." & vbCrLf &
    "" & vbCrLf &
    "8. Your right to use the Software is cancelled in case of non-compliance with" & vbCrLf &
    "the conditions of this Agreement" & vbCrLf &
    "" & vbCrLf &
    "9. Law Enforcing. This Agreement is regulated by Italian laws. This licence is" & vbCrLf &
    "not regulated by the rules of law conflict which define the enforceable law or" & vbCrLf &
    "the agreement of the United Nations about contracts of goods international" & vbCrLf &
    "sales, which enforcement is herewith expressly excluded." & vbCrLf &
    "" & vbCrLf &
    "10. General Provisions. If any part of this Agreement is found void and" & vbCrLf &
    "unenforceable, it will not affect the validity of the balance of the Agreement," & vbCrLf &
    "which shall remain valid and enforceable according to its terms.  This Agreement" & vbCrLf &
    "shall not prejudice the statutory rights of any party dealing as a consumer." & vbCrLf &
    "This Agreement may only be modified by a written document signed by an" & vbCrLf &
    "authorized officer of MiriLia. Updates may be licensed to you by MiriLia with" & vbCrLf &
    "additional or different terms. This is the entire agreement between MiriLia and" & vbCrLf &
    "you relating to the Software and it supersedes any prior representations," & vbCrLf &
    "discussions, undertakings, communications or advertising relating to the" & vbCrLf &
    "Software." & vbCrLf &
    "" & vbCrLf &
    "11. Compliance with Licence. If you are a business company or organisation, you" & vbCrLf &
    "agree that upon request from MiriLia or MiriLia's authorised representative," & vbCrLf &
    "you will within thirty (30) days fully document and certify that use of any and" & vbCrLf &
    "all MiriLia Software at the time of the request is in conformity with your" & vbCrLf &
    "valid licence from MiriLia." & vbCrLf &
    "" & vbCrLf &
    "If you have any question regarding this Agreement or if you wish to request any" & vbCrLf &
    "information from MiriLia please use the address and contact information" & vbCrLf &
    "included with this product to contact the MiriLia office serving your" & vbCrLf &
    "jurisdiction." & vbCrLf &
    "" & vbCrLf

        Else
            ' The Italian paragraphs are each a single long line. They rely on the text box's word
            ' wrapping to fit the 430-pixel-wide box, and blank lines come from doubled vbCrLf.
            ' Keep section numbering in step with the English branch when either one changes.
            RichTextBox1.Text = "MiriLia" & vbCrLf &
            "Regolamento di licenza con l'utente finale" & vbCrLf &
            "Per beneficiare dei vantaggi riservati agli utenti registrati rispedire la scheda di registrazione allegata." & vbCrLf & vbCrLf &
            "AVVERTENZA: LEGGERE CON ATTENZIONE IL PRESENTE REGOLAMENTO." & vbCrLf &
            "L'UTILIZZO IN TUTTO O IN PARTE DEL SOFTWARE COMPORTA L'ACCETTAZIONE DEI TERMINI E DELLE CONDIZIONI DEL PRESENTE REGOLAMENTO, INCLUSE IN PARTICOLARE LE LIMITAZIONI RELATIVE A: UTILIZZO, ARTICOLO 2; TRASFERIBILITÀ, ARTICOLO 4; GARANZIA, ARTICOLO 5; RESPONSABILITÀ, ARTICOLO 6." & vbCrLf &
            "QUALORA L'UTENTE ABBIA ACQUISTATO IL SOFTWARE SU SUPPORTO TANGIBILE (AD ESEMPIO, SU CD) SENZA L'OPPORTUNITÀ DI LEGGERE IL PRESENTE REGOLAMENTO PRIMA DELL'ACQUISTO E NON ACCETTI I TERMINI DEL REGOLAMENTO, POTRÀ OTTENERE IL RIMBORSO DEL PREZZO ORIGINARIAMENTE PAGATO ALLE SEGUENTI CONDIZIONI: (A) L'UTENTE NON DOVRÀ UTILIZZARE IL SOFTWARE,  E (B) DOVRÀ RESTITUIRLO AL RIVENDITORE DAL QUALE L'AVEVA ACQUISTATO, ACCOMPAGNATO DALLA PROVA DELL'AVVENUTO PAGAMENTO ENTRO TRENTA (30) GIORNI DALLA DATA DI ACQUISTO." & vbCrLf & vbCrLf &
            "1. Definizioni. Con ""Software"" si intende (a) il contenuto dei file, del disco o dischi, del o dei CD-ROM e di altri supporti forniti con il presente REGOLAMENTO, ivi inclusi, a titolo esemplificativo, (i) software o informazioni relative a prodotti di MiriLia o di terzi; (ii) immagini digitali, fotografie, Clip Art, file audio o altre creazioni artistiche (""File di Supporto""); (iii) materiali scritti o file esplicativi relativi (""Documentazione""); (iv) caratteri (""fonts""); (b) eventuali miglioramenti, versioni modificate, aggiornamenti, aggiunte e copie del Software concesse in licenza all'utente da MiriLia (collettivamente, ""Aggiornamenti""). Con ""Utilizzare"" o ""Utilizzo"" si intende accedere, installare, scaricare, copiare o avvalersi in qualunque altro modo dell'uso della funzionalità del Software in conformità con la Documentazione. Con ""Numero Consentito"" si intende uno (1), se non diversamente indicato in una valida licenza rilasciata da MiriLia." & vbCrLf &
            "Con ""Computer"" si intende un dispositivo elettronico che accetta informazioni in forma digitale o simili, e le elabora per ottenere uno specifico risultato basato su una sequenza di istruzioni." & vbCrLf &
            "Con ""MiriLia"" si intende MiriLia S.r.l. Via Esempio 1, 00000 Cittadina, Provincia, Italy." & vbCrLf & vbCrLf &
            "2. Licenza Software. A condizione che rispetti le condizioni del presente ""REGOLAMENTO di Licenza con l'Utente Finale"" (il ""REGOLAMENTO""), MiriLia concede all'utente una licenza non esclusiva per l'Utilizzo del Software per gli scopi descritti nella Documentazione. Il Software può includere materiali forniti da terzi, che possono essere soggetti a termini e condizioni diversi, solitamente riportati in un corrispondente file ""Leggimi"" presso tali materiali." & vbCrLf &
            "2.1. Utilizzo generale. L'utente potrà installare e Utilizzare una copia del Software sul proprio computer." & vbCrLf &
            "2.2. Utilizzo su server. L'utente potrà installare una copia del Software sul computer file server per consentire lo scaricamento e l'installazione del Software su altri computer appartenenti alla rete interna dell'utente." & vbCrLf &
            "Non è consentito alcun utilizzo in rete del Software di tipo diverso, compreso, in via esemplificativa, l'utilizzo diretto o mediante comandi, dati o istruzioni da o verso un computer che non sia parte della rete interna, per servizi Internet o di ""Web hosting"" o da parte di un utente che non disponga di una valida licenza rilasciata da MiriLia per l'utilizzo di tale copia del Software;" & vbCrLf & vbCrLf &
            "2.3. Copia di backup. L'utente ha diritto ad eseguire eventuali copie di backup del Software. L'utente non potrà però trasferire a terzi il diritto di utilizzare copie di backup, tranne nel caso in cui trasferisca tutti i diritti relativi al Software come stabilito nell' Art. 4." & vbCrLf & vbCrLf &
            "2.4. File di supporto e font.  Salvo che sia altrimenti specificato nei file ""Leggimi"" uniti ai File di Supporto, che possono includere diritti e restrizioni specifici relativi a tali materiali, l'utente potrà mostrare, modificare, riprodurre e distribuire i File di Supporto inclusi nel Software. Tuttavia, in nessun caso l'utente potrà distribuire separatamente i soli File di Supporto, vale a dire in circostanze in cui i File di Supporto stessi costituiscano il valore principale del prodotto che viene distribuito. I File di Supporto non potranno essere utilizzati per produrre materiale diffamatorio, calunnioso, fraudolento, osceno o pornografico o qualsiasi altro materiale che violi i diritti di proprietà intellettuale di terzi o con qualunque altra modalità illegale. L'utente non potrà asserire alcun diritto di marchio sui File di Supporto e le opere da essi derivate. Qualora il Software comprendesse software per font o file di font, si applicano per essi le medesime condizioni su" & vbCrLf &
            "enunciate." & vbCrLf & vbCrLf &
            "2.5. Dato che il Software include il software MiriLia HD35AP-S, (i) è possibile personalizzare il dispositivo di installazione per tale software in conformità alle limitazioni presenti al sito www.vendor.example (ad esempio, l'installazione di ulteriori file di personalizzazione degli strumenti MiriLia supportati ); tuttavia, non è possibile alterare o modificare il programma di installazione o crearne uno nuovo per ciascun Software, (ii) tale software è concesso in licenza e distribuito da MiriLia per l'esclusivo uso in collegamento con i propri strumenti di misura per la raccolta e la elaborazione dei dati da questi generati." & vbCrLf & vbCrLf &
            "3. Diritti di proprietà intellettuale. Il Software e tutte le copie che MiriLia abbia autorizzato a fare costituiscono proprietà intellettuale di MiriLia e dei suoi fornitori. La struttura, l'organizzazione e il codice del Software costituiscono importanti segreti commerciali e informazioni confidenziali di proprietà di MiriLia e dei suoi fornitori. Il Software è protetto dalle leggi sul copyright, ad inclusione delle leggi sul copyright degli Stati Uniti, delle disposizioni dei trattati internazionali e delle leggi in materia del paese in cui viene utilizzato. È vietata la riproduzione del Software, con le eccezioni indicate all'Art. 2 (""Licenza Software""). Le copie autorizzate ai sensi del presente REGOLAMENTO devono contenere gli stessi avvisi sul copyright e i diritti di proprietà che figurano nel o sul Software. L'utente si impegna a non modificare, adattare o alterare in alcun modo il Software." & vbCrLf &
            "L'utente si impegna inoltre a non decodificare, decompilare, disassemblare o tentare in altro modo di scoprire il codice sorgente del Software fatta eccezione per i casi in cui la legge vigente consenta espressamente la decompilazione, nei casi in cui ciò sia necessario per consentire al software di operare con un altro programma e MiriLia, previa richiesta dell'utente, non abbia fornito le informazioni necessarie per permettere al Software di operare in tal modo. MiriLia ha il diritto di stabilire condizioni ragionevoli e di richiedere un ragionevole compenso prima di rilasciare tali informazioni. Le informazioni fornite da MiriLia o ottenute dall'utente entro i limiti concessi dal presente articolo, potranno essere utilizzate solamente per gli scopi qui descritti e non potranno essere rivelate a terzi o utilizzate per creare software sostanzialmente analogo al concetto del Software MiriLia." & vbCrLf &
            "Le richieste di informazioni devono essere indirizzate al Servizio Assistenza Clienti di MiriLia. I marchi devono essere utilizzati in conformità con la prassi generalmente accettata in relazione all'uso dei marchi, ivi inclusa l'identificazione dei nomi dei titolari dei marchi. L'utente potrà utilizzare i marchi esclusivamente per identificare il materiale cartaceo prodotto dal Software. Tale utilizzo del marchio non concede all'utente alcun diritto di proprietà sul marchio stesso. Fatta eccezione per quanto espressamente dichiarato nei paragrafi precedenti, il presente REGOLAMENTO non concede all'utente alcun diritto di proprietà intellettuale sul Software." & vbCrLf & vbCrLf &
            "4. Trasferimento. L'utente non potrà concedere in locazione, leasing, o sub-licenza il Software né consentire la copia di parte o dell'intero Software su computer di altri, fatta eccezione per i casi espressamente contemplati nel presente REGOLAMENTO. L'utente potrà tuttavia trasferire tutti i diritti di Utilizzare il Software ad altra persona fisica o giuridica a condizione che: (a) l'utente trasferisca a tale persona fisica o giuridica il presente REGOLAMENTO, il Software e tutti i componenti software o hardware inclusi o pre-installati con il Software, ivi incluse tutte le copie, gli aggiornamenti o versioni precedenti, e tutte le copie del software per font convertito in altri formati; (b) l'utente non trattenga copie del Software, ivi incluse copie di backup e copie memorizzate su computer; e (c) il cessionario accetti le condizioni e i termini del presente REGOLAMENTO e tutti i termini e le condizioni sulla base dei quali l'utente ha legalmente acquistato licenza sul Software. In deroga a quanto sopra, l'utente non potrà trasferire copie di versioni del Software destinate all'istruzione, versioni preliminari o copie dimostrative di cui è vietata la vendita." & vbCrLf & vbCrLf & vbCrLf &
            "5 . NESSUNA GARANZIA. Il Software viene fornito all'utente ""NELLO STATO IN CUI SI TROVA"" e MiriLia non prevede alcuna garanzia relativamente all'uso o alle prestazioni del Software. MIRILIA E I SUOI FORNITORI NON GARANTISCONO, NÉ POSSONO GARANTIRE, LE PRESTAZIONI O I RISULTATI CHE L'UTENTE PUÒ DERIVARE DALL'UTILIZZO DEL SOFTWARE. FATTA ECCEZIONE PER QUALUNQUE FORMA DI GARANZIA, CONDIZIONE, DICHIARAZIONE O TERMINE INDEROGABILE CHE NON POSSANO ESSERE ESCLUSI O LIMITATI DALLA LEGGE APPLICABILE NELLA GIURISDIZIONE DELL'UTENTE, MIRILIA E I SUOI FORNITORI NON RICONOSCONO ALCUNA GARANZIA, CONDIZIONE, DICHIARAZIONE O TERMINE (ESPRESSI O IMPLICITI, PREVISTI DA LEGGE, CONSUETUDINE, USI O ALTRO) COMPRESA, IN VIA ESEMPLIFICATIVA, LA GARANZIA DI NON VIOLAZIONE DI DIRITTI ALTRUI, DI COMMERCIABILITÀ, DI INTEGRAZIONE, DI QUALITÀ SODDISFACENTE, O DI IDONEITÀ A UNO SCOPO PARTICOLARE.  In particolare L'utente riconosce, inoltre, che il Software fornito può presentare malfunzionamenti, errori e altri problemi che possono provocare malfunzionamenti del sistema o di altro tipo e la perdita dei dati. MiriLia esclude qualsiasi tipo di obbligo di garanzia o responsabilità nei confronti dell'utente. L'utente riconosce che MiriLia non ha promesso o garantito ad alcuno l'annuncio o la disponibilità futura di aggiornamenti del software compatibili con nuove piattaforme hardware o nuove versioni dei sistemi operativi e che pertanto MiriLia  non ha alcun obbligo esplicito o implicito di fornire aggiornamenti o supporto di aggiornamento nei confronti dell'utente ." & vbCrLf & vbCrLf &
            "6. LIMITAZIONE DI RESPONSABILITÀ. MIRILIA E I SUOI FORNITORI NON POTRANNO IN ALCUN CASO ESSERE RITENUTI RESPONSABILI NEI CONFRONTI DELL'UTENTE PER DANNI, RICHIESTE O COSTI DI QUALUNQUE TIPO O PER DANNI INDIRETTI, INCIDENTALI, SPECIALI O PUNITIVI, O PER MANCATO GUADAGNO O PERDITA DI DENARO, ANCHE NEL CASO IN CUI UN RAPPRESENTANTE DI MIRILIA FOSSE STATO AVVERTITO DELLA POSSIBILITÀ DI TALI PERDITE, DANNI, RICHIESTE O COSTI O PER RICHIESTE DI QUALUNQUE TIPO DA PARTE DI TERZI. LE LIMITAZIONI E LE ESCLUSIONI DI CUI SOPRA SONO EFFICACI NEI LIMITI CONSENTITI DALLA LEGGE APPLICABILE NELLA GIURISDIZIONE DELL'UTENTE. LA RESPONSABILITÀ COMPLESSIVA DI MIRILIA E QUELLA DEI SUOI FORNITORI IN RELAZIONE AL PRESENTE REGOLAMENTO SIA IN CASO DI DANNI CONTRATTUALI CHE EXTRA-CONTRATTUALI O DI ALTRO TIPO (CON L'ECCEZIONE DI DANNI CAUSATI DA DOLO O COLPA GRAVE) SARÀ LIMITATA ALLA SOMMA EVENTUALMENTE PAGATA PER IL SOFTWARE." & vbCrLf &
            "Per ulteriori informazioni, fare riferimento alle informazioni specifiche, relative alla giurisdizione applicabile, alla fine del REGOLAMENTO, se presenti, oppure rivolgersi al Servizio Assistenza Clienti di MiriLia." & vbCrLf & vbCrLf &
            "7. Regolamentazione dell'esportazione. L'utente si impegna a non inviare, trasferire o esportare il Software in alcun paese, né ad utilizzarlo, in violazione delle disposizioni delle leggi sull'esportazione vigenti nel proprio luogo di giurisdizione." & vbCrLf & vbCrLf &
            "8. Il diritto dell'utente all'Utilizzo del Software viene revocato in caso di non ottemperanza alle condizioni del presente REGOLAMENTO." & vbCrLf & vbCrLf &
            "9. Legge applicabile. Il presente REGOLAMENTO è regolato dalle leggi in vigore nello stato Italiano. Al presente REGOLAMENTO non si applicano le norme sui conflitti di legge che determinano la legge applicabile o la convenzione delle Nazioni Unite sui Contratti di Vendita Internazionale di Beni, la cui applicazione viene qui espressamente esclusa." & vbCrLf & vbCrLf &
            "10. Disposizioni generali. Qualora una qualsiasi clausola del presente REGOLAMENTO dovesse risultare nulla o inefficace, ciò non pregiudicherà la validità delle altre clausole del presente REGOLAMENTO, che resteranno valide e applicabili. Il presente REGOLAMENTO non pregiudica i diritti previsti da leggi a tutela dei consumatori. Il presente REGOLAMENTO può essere modificato solo per iscritto con documento firmato da un rappresentante autorizzato di MiriLia. MiriLia può concedere in licenza all'utente Aggiornamenti a condizioni diverse o aggiuntive. Il presente documento rappresenta l'accordo finale fra MiriLia e l'utente in relazione al Software e sostituisce ogni e qualsiasi precedente dichiarazione, trattativa, impegno, comunicazione o annuncio riguardanti il Software." & vbCrLf & vbCrLf &
            "11. Conformità alla Licenza d'uso. L'utente si impegna, nel caso in cui l'utente stesso sia un'azienda o un'organizzazione, a documentare e a certificare entro 30 giorni dalla richiesta di MiriLia o di un suo rappresentante autorizzato, che l'utilizzo del Software MiriLia al momento della richiesta avviene in conformità a una valida licenza d'uso rilasciata da MiriLia." & vbCrLf & vbCrLf &
            "Per qualunque domanda relativa al REGOLAMENTO o per ogni informazione, utilizzare l'indirizzo ed i contatti forniti con il prodotto per contattare la MiriLia o i suoi rappresentanti e distributori responsabile per la giurisdizione in questione." & vbCrLf & vbCrLf & vbCrLf
        End If


        ' This runs after the text is loaded. It clears any TopMost the caller set before showing
        ' the form, so the licence dialog does not stay above the application's other windows. The
        ' designer never sets TopMost.
        TopMost = False

    End Sub


    ''' <summary>
    ''' This runs only when Button2 is clicked. Closing through the title-bar close box or Alt+F4
    ''' skips it, so on those paths the timeout is reset only if a Move or MouseClick happened
    ''' earlier. Use FormClosing for work that has to happen on every close, not this handler.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The timeout is reset before Close, so the click still counts as activity even though the
        ' form goes away right after.
        ReinizializzaTimeoutScreenSaver()
        ' If the form was opened with ShowDialog, Close only hides it and sets DialogResult to
        ' Cancel, and the caller must dispose it. If it was opened with Show, Close also disposes
        ' it. Nothing here records whether the licence was accepted.
        Me.Close()
    End Sub

    ''' <summary>
    ''' FormClosing is raised for every close path, both Me.Close from Button2_Click and the
    ''' window's own close box, and e.CloseReason tells them apart. Setting e.Cancel here would keep
    ''' the window open on all of them. With the body empty, closing goes ahead unchanged.
    ''' </summary>
    Private Sub FormLicenza_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    ''' <summary>
    ''' Handles mouse clicks on the form's bare client area, on the text box and on the close
    ''' button. Keyboard presses on the button raise only Click, not MouseClick, so Button2_Click
    ''' resets the timeout itself. A mouse click on the button therefore resets it twice, which is
    ''' harmless. Typing in or scrolling the text box raises no MouseClick and does not reset the
    ''' timeout.
    ''' </summary>
    Private Sub Button2_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick, RichTextBox1.MouseClick, Button2.MouseClick
        ' The sender and arguments are ignored, so any of the three controls resets the timeout
        ' the same way. MouseClick is raised for any mouse button, so a right-click or
        ' middle-click counts as activity just like a left click.
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
