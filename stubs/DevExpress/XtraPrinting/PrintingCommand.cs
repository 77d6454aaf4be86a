// Stand-in for DevExpress.XtraPrinting.PrintingCommand (DevExpress.XtraPrinting): the commands
// of a print preview's toolbar (PrintBarManager.Execute carries them out).
namespace DevExpress.XtraPrinting
{
    public enum PrintingCommand
    {
        None,
        AutoSize,
        DocumentMap,
        ExportFile,
        FillBackground,
        Find,
        FirstPage,
        LastPage,
        NextPage,
        OpenFile,
        PageSetup,
        PreviousPage,
        Print,
        SaveFile,
        SendFile,
        SendToOneNote,
        ShowFacingPages,
        ShowFacingPagesInRows,
        ShowMultiplePages,
        Watermark,
        Zoom100,
        ZoomIn,
        ZoomOut,
        ZoomTo150,
        ZoomTo200,
        ZoomTo50,
        ZoomTo500,
        ZoomTo75,
        ZoomToPageHeigth,
        ZoomToPageWidth,
        ZoomToTwoPages,
        ZoomToWhole
    }
}
