''' <summary>
''' Data-entry commands on top of ITrackFeatures: create, save, save-as, cancel, delete, print,
''' preview and synchronize.
''' </summary>
Public Interface IDataEntry
    Inherits ITrackFeatures

    Sub CancelEntry()
    Sub CreateNew()
    Sub DeleteEntry()
    Sub PrintDirect()
    Sub PrintPreview()
    Function Save() As Boolean
    Function SaveAs() As Boolean
    Sub SynchronizeData()

End Interface
