' Maps an owner's file attachments onto rows of the ATTACHMENTS table, which are linked to the
' owner through its GUID column. Built with an owner, AttachmentView loads that owner's rows and
' turns each row into an Attachment. CreateAttachment starts a new record already stamped with the
' owner's GUID. Each Attachment reads and writes its EXTENSION, FILENAME and SERVERFILENAME
' columns, reads file bytes on demand from the SERVERFILENAME path, and saves by handing itself to
' the view's UpdateBaseView.
Imports BELMEVEL.Masters.Interfaces
<Serializable()> _
Public Class Attachment : Inherits BaseChildEntity : Implements IAttachment

#Region "Constructors"
Public Sub New(ByVal _view As AttachmentView, ByVal row As DataRow)

        MyBase.New(_view, row)
    End Sub
Public Sub New(ByVal _view As AttachmentView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Public Properties"
Public ReadOnly Property View() As IAttachmentView Implements IAttachment.View
Get
Return TryCast(m_view, IAttachmentView)
End Get
End Property

    Public Property IsDisplayImage() As Boolean Implements IAttachment.IsDisplayImage
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>The file's bytes, read from where it was attached (FilePath); Nothing when it is gone.</summary>
    Public Property Data() As Byte() Implements IAttachment.Data
        Get
            ' FilePath falls back to an empty string when the column is missing or NULL, and
            ' File.Exists returns False for that, so Data gives Nothing instead of throwing.
            If Not IO.File.Exists(FilePath) Then Return Nothing
            ' Each get reads the whole file again, while PopulateContent stores a single read in
            ' Content.
            Return IO.File.ReadAllBytes(FilePath)
        End Get
        Set(ByVal value As Byte())

        End Set
    End Property

    ''' <summary>The ATTACHMENTS columns, as the voucher's attachments (012 frmAttachments) fill them.</summary>
    Public Property Extension() As String Implements IAttachment.Extension
        Get
            Return CStr(GetColumnValue("EXTENSION", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("EXTENSION", value)
        End Set
    End Property
    Public Property FileName() As String Implements IAttachment.FileName
        Get
            Return CStr(GetColumnValue("FILENAME", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("FILENAME", value)
        End Set
    End Property
    Public Property FilePath() As String Implements IAttachment.FilePath
        Get
            ' FilePath maps to SERVERFILENAME, the column Data reads the file from; FILENAME is a
            ' separate column.
            Return CStr(GetColumnValue("SERVERFILENAME", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("SERVERFILENAME", value)
        End Set
    End Property

    ''' <summary>The record's key as text (names the screen's link for it).</summary>
    Public ReadOnly Property Id() As String
        Get
            ' PrimaryKey is 0 when there is no view, no key value or a non-numeric key, so a
            ' record not yet stored yields "0".
            Return PrimaryKey.ToString()
        End Get
    End Property

    Private m_content As Byte()
    ''' <summary>The file's bytes as PopulateContent last read them.</summary>
    Public ReadOnly Property Content() As Byte()
        Get
            Return m_content
        End Get
    End Property

    ''' <summary>Reads the file's bytes into Content.</summary>
    Public Sub PopulateContent()
        ' Content stays Nothing until this runs, and it keeps the bytes of that read even if the
        ' file changes afterwards.
        m_content = Data
    End Sub
#End Region

#Region "Public Methods"
    ''' <summary>Writes the attachment's row (under its owner's GUID, set when it was made).</summary>
    Public Overrides Sub Save(ByVal parentId As Integer)
        ' parentId is not used, because the owner link is the GUID column set by CreateAttachment
        ' and not an integer key.
        m_view.UpdateBaseView(Me)
    End Sub
    Public Overrides Function IsValid() As Boolean
        Return True
    End Function
    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

    Private Function InternalIsValid() As Boolean
        Return False
    End Function

    Private Function InternalSave() As Boolean
        Return False
    End Function

    Public Overrides Function GetXML() As String
Return ""
    End Function
#End Region
End Class

<Serializable()> _
Public Class AttachmentView : Inherits BaseChildView : Implements IAttachmentView

#Region "Constructors"
    Public Sub New(ByVal owner As BaseEntity, ByVal bLoadAllData As Boolean)
        ' bLoadAllData is ignored, and the owner constructor always loads full rows.
        Me.New(owner)
    End Sub
    ''' <summary>The owner's attachments: the ATTACHMENTS rows of its GUID, as a voucher's are kept.</summary>
    Public Sub New(ByVal owner As BaseEntity)
        MyBase.New(owner, "ATTACHMENTS", "ID")
        ' The owner's GUID is passed as parameter @p0 rather than concatenated into the SQL, and
        ' rows come back in ID order. OwnerGuid calls a method on Owner, so this needs Owner to be
        ' set.
        DataTable = New DBMisc().GetDataTableSQL("SELECT * FROM ATTACHMENTS WHERE GUID = @p0 ORDER BY ID", OwnerGuid)
    End Sub
    Private ReadOnly Property OwnerGuid() As String
        Get
            ' An owner that lacks a GUID column, or has NULL in it, yields the default empty text.
            Return CStr(Owner.GetColumnValue("GUID", ""))
        End Get
    End Property

    Public Sub New()
        MyBase.New(DirectCast(Nothing, BaseEntity), "", "")

    End Sub
#End Region

#Region "Private Method"
    Private Sub AddFileObjectColumn()
    End Sub
#End Region

#Region "Public Properties And Method"
Public Overrides ReadOnly Property OwnerEntityFieldName() As String
Get
' Child rows are linked to their owner through GUID, which is also the column the constructor's
' query filters on.
Return "GUID"
End Get
End Property

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return Nothing
    End Function

Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
' Each row becomes an Attachment bound to this view, so its column reads and writes go to that
' row.
Return New Attachment(Me, row)
End Function

Public Overrides Sub Delete()
End Sub

Public Function CreateAttachment() As IAttachment
        ' Writing GUID through the default UDF property stores it on the record's row, creates
        ' that row if the record has none, and marks the record changed.
        Dim att As New Attachment(Me)
        att("GUID") = OwnerGuid
        Return att
End Function

#End Region

#Region "Protected Method"

Protected Overrides Function GetViewQuery() As String
Return ""
End Function

#End Region
End Class
