Imports CipCrypt
<Serializable()> _
Partial Public Class VoucherRestartNumbering : Inherits BaseChildEntity : Implements IVoucherRestartNumbering
#Region "Constructors"
    Public Sub New(ByVal _view As VoucherRestartNumberingView, ByVal row As DataRow)
        MyBase.New(_view)
    End Sub
    ''' <summary>
    '''  Create new voucher restart numbering
    ''' </summary>
    ''' <param name="_view"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal _view As VoucherRestartNumberingView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Properties"

    Public Shadows ReadOnly Property View() As IVoucherRestartNumberingView Implements IVoucherRestartNumbering.View
        Get
            Return CType(MyBase.View, VoucherRestartNumberingView)
        End Get
    End Property
    Public Property Particulars() As eParticulars Implements IVoucherRestartNumbering.Particulars
        Get
            ' The cell is converted implicitly to eParticulars, so it must hold a value that
            ' converts to that enum.
            Return mData(colBaseMetaData, View.Particulars)
        End Get
        Set(ByVal Value As eParticulars)
            SetValueToCell(colBaseMetaData, View.Particulars, Value)
        End Set
    End Property
    Public Property RestartFrom() As Date Implements IVoucherRestartNumbering.RestartFrom
        Get
            Return mData(colBaseMetaData, View.RestartFrom)
        End Get
        Set(ByVal Value As Date)
            SetValueToCell(colBaseMetaData, View.RestartFrom, Value)
        End Set
    End Property
    Public Property StartingNo() As Decimal Implements IVoucherRestartNumbering.StartingNo
        Get
            ' A DBNull cell does not convert to Decimal, so StartingNo must always be stored.
            Return mData(colBaseMetaData, View.StartingNo)
        End Get
        Set(ByVal Value As Decimal)
            SetValueToCell(colBaseMetaData, View.StartingNo, Value)
        End Set
    End Property
#End Region

#Region "Public Member Functions"
    ''' <summary>
    ''' Saves the Voucher restart numbering to delegatedata
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Save(ByVal Id As Integer)
        ' InternalSave runs first so that RestartID holds the key returned by the view's write before
        ' MyBase.Save receives it. One transaction covers both calls, and any exception goes to
        ' DBRollback.
        DBStart()
        Try
            InternalSave(Id)
            MyBase.Save(RestartID)
            DBCommit()
        Catch ex As Exception
            DBRollback(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Determines if a Voucher restart numbering entity is valid, ready for save into 
    ''' delegatedata 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        ' AndAlso runs the base checks only after InternalIsValid returns True.
        Return (InternalIsValid() AndAlso MyBase.IsValid)
    End Function
#End Region

#Region "Private Member Functions"
    ''' <summary>The record's key as its last save returned it.</summary>
    Private RestartID As Integer

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Dim cSQL As String
        ' An empty string means no key came back. RestartID then keeps its old value and False is
        ' returned.
        mView.UpdateBaseView(Me) : cSQL = If(PrimaryKey > 0, CStr(PrimaryKey), "")
        If cSQL <> "" Then
            RestartID = cSQL
            Return True
        End If
        Return False

    End Function
    ''' <summary>
    ''' Checks whether all properties of the Voucher Restart Numbering are valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InternalIsValid() As Boolean
        Exit Function
    End Function
#End Region

#Region "Protected Member Functions"
    Protected Overrides Function GetView() As IBaseView
        Return m_View
    End Function
#End Region

#Region "Operations"
    Public Overrides Function GetXML() As String
        Return ""
    End Function
#End Region
End Class
