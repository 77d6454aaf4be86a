// Stand-in for the CDialogWrap COM wrapper's FileDlgConstants (the common dialog's flags; stored only).
public enum FileDlgConstants
{
    cdlOFNExplorer = 0x80000
}
