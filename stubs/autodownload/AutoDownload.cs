// Stand-in for autodownload.exe, the outside program that PremiumTime starts from Data > Auto
// Download (MDIParentmain: btAutoDownload, Settingsystem) to fetch attendance from the terminals on
// its own. That program is not part of this repository: this one only shows that it was started,
// from where and on which database link (dbconn.ini beside it, as PremiumTime saves it).
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

static class AutoDownload
{
    [STAThread]
    static void Main()
    {
        // PremiumTime starts it as "<folder>\autodownload.exe": on Mono the folder is what precedes either slash.
        string dir = Path.GetDirectoryName(typeof(AutoDownload).Assembly.Location.Replace('\\', '/'));
        string ini = Path.Combine(dir, "dbconn.ini");
        string link = File.Exists(ini) ? File.ReadAllText(ini).Trim() : "(dbconn.ini not found)";
        var form = new Form { Text = "Auto Download", ClientSize = new Size(460, 90), StartPosition = FormStartPosition.CenterScreen };
        form.Controls.Add(new Label
        {
            Dock = DockStyle.Fill,
            Text = "Auto Download started " + DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + "\nFolder: " + dir + "\nDatabase: " + link
        });
        Application.Run(form);
    }
}
