// Stand-in for the ADO interop (ADODB) and the OLE DB Data Link dialog (MSDASC): only the members
// PremiumTime calls. The dialog picks the Access database file and returns a Jet connection string.
using System;
using System.Data.Common;
using System.Drawing;
using System.Windows.Forms;

namespace ADODB
{
    public interface _Connection
    {
        string ConnectionString { get; set; }
    }

    public class Connection : _Connection
    {
        public string ConnectionString { get; set; } = "";
    }

    public class ConnectionClass : Connection { }
}

namespace MSDASC
{
    public class DataLinks
    {
        /// <summary>Shows the dialog empty; a new connection on OK, null on Cancel.</summary>
        public object PromptNew()
        {
            using (var dlg = new DataLinkDialog())
            {
                if (dlg.ShowDialog() != DialogResult.OK) return null;
                return new ADODB.ConnectionClass { ConnectionString = dlg.ConnectionString };
            }
        }

        /// <summary>Shows the dialog filled from the connection's string; on OK writes the new string back.</summary>
        public bool PromptEdit(ref object ppADOConnection)
        {
            var conn = (ADODB._Connection)ppADOConnection ?? throw new ArgumentNullException(nameof(ppADOConnection));
            using (var dlg = new DataLinkDialog())
            {
                dlg.ConnectionString = conn.ConnectionString;
                if (dlg.ShowDialog() != DialogResult.OK) return false;
                conn.ConnectionString = dlg.ConnectionString;
                return true;
            }
        }
    }

    public class DataLinksClass : DataLinks { }

    /// <summary>The "Data Link Properties" dialog: provider fixed to Jet 4.0, a Data Source box and Browse.</summary>
    public class DataLinkDialog : Form
    {
        public const string Provider = "Microsoft.Jet.OLEDB.4.0";
        public readonly TextBox DataSourceBox = new TextBox { Location = new Point(12, 56), Width = 300 };
        public readonly Button BrowseButton = new Button { Text = "...", Location = new Point(318, 54), Width = 30 };
        public readonly Button OkButton = new Button { Text = "OK", Location = new Point(192, 92), DialogResult = DialogResult.OK };
        public readonly Button CancelDialogButton = new Button { Text = "Cancel", Location = new Point(273, 92), DialogResult = DialogResult.Cancel };

        public DataLinkDialog()
        {
            Name = "DataLinkDialog";
            Text = "Data Link Properties";
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = MinimizeBox = false;
            StartPosition = FormStartPosition.CenterScreen;
            ClientSize = new Size(360, 127);
            Controls.Add(new Label { Text = "Provider: " + Provider, Location = new Point(12, 12), AutoSize = true });
            Controls.Add(new Label { Text = "Data Source (database file):", Location = new Point(12, 38), AutoSize = true });
            Controls.AddRange(new Control[] { DataSourceBox, BrowseButton, OkButton, CancelDialogButton });
            AcceptButton = OkButton;
            CancelButton = CancelDialogButton;
            BrowseButton.Click += (s, e) =>
            {
                using (var ofd = new OpenFileDialog { Filter = "Access database (*.mdb)|*.mdb|All files (*.*)|*.*", FileName = DataSourceBox.Text })
                    if (ofd.ShowDialog(this) == DialogResult.OK) DataSourceBox.Text = ofd.FileName;
            };
        }

        /// <summary>Data Source is the second key: callers take the text after the second "=".</summary>
        public string ConnectionString
        {
            get => "Provider=" + Provider + ";Data Source=" + DataSourceBox.Text.Trim() + ";Persist Security Info=False";
            set
            {
                var b = new DbConnectionStringBuilder();
                try { b.ConnectionString = value ?? ""; } catch (ArgumentException) { }
                DataSourceBox.Text = b.TryGetValue("Data Source", out object ds) ? Convert.ToString(ds) : "";
            }
        }
    }
}
