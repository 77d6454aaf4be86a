' Declares two plugin contracts: a disposable dialog that is prepared with BeforeLoad and passes
' untyped data through SetData and GetData, and an adaptor whose DoAction reports success as a
' Boolean.
Imports System.Windows.Forms
Imports DRADEREL
Imports BELMEVEL

Public Interface IUIVoucherPlugin
    Inherits IDisposable, IBaseDialog
    Sub BeforeLoad()
    Sub SetData(ByVal data As Object)
    Function GetData() As Object
End Interface

Public Interface IUIVoucherPlugin2
    Inherits IPluginAdaptor
    Function DoAction() As Boolean
End Interface
