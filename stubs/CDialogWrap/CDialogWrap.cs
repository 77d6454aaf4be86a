// Stand-in for the CDialogWrap COM common-dialog wrapper (no COM here): ShowOpen2 shows an open-file
// dialog over OpenFileDialog. A cancelled dialog leaves FileName empty (no error is raised, whatever
// CancelError says).
using System.Windows.Forms;

public class CDialogWrap
{
    public bool CancelError { get; set; }
    public string Filter { get; set; } = "";
    public string FileName { get; set; } = "";
    public string DefaultExt { get; set; } = "";
    public FileDlgConstants Flags { get; set; }

    public void ShowOpen2()
    {
        using (var dialog = new OpenFileDialog { Filter = Filter, FileName = FileName, DefaultExt = DefaultExt })
        {
            FileName = dialog.ShowDialog() == DialogResult.OK ? dialog.FileName : "";
        }
    }
}
