''' <summary>
''' The security engine of a company (window4): reads from gemSecurity what may be done in a
''' window. SecurityLevel 0 allows nothing, 1 display and print, 2 also create and alter, 3 and
''' above also delete; a window without a row (or with AllAccess) allows everything.
''' </summary>
Public Class CRA4

    Public Enum enuActiveArea
        PC
        Server
    End Enum

    Private mConnection As ADODB.Connection
    Private mArea As enuActiveArea
    Private mAllActive As Boolean

    ''' <summary>The company connection SecurityDetail reads through.</summary>
    Public WriteOnly Property SetConnection() As ADODB.Connection
        Set(ByVal value As ADODB.Connection)
            mConnection = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the area the next security look-ups are for; bAllActive makes every window fully
    ''' allowed there.
    ''' </summary>
    Public Sub anyAllActive_Window(ByVal area As enuActiveArea, ByVal bAllActive As Boolean)
        mArea = area
        mAllActive = bAllActive
    End Sub

    Public Function SecurityDetail(ByVal windowID As String, ByVal area As enuActiveArea) As ISecurityInfo
        Dim level As Integer = Integer.MaxValue
        If Not mAllActive AndAlso mConnection IsNot Nothing Then
            Dim rs As ADODB.Recordset = mConnection.Execute("SELECT SecurityLevel FROM gemSecurity WHERE WindowID = '" & Replace(windowID, "'", "''") & "'")
            If Not rs.EOF Then level = CInt(CheckNullDecimal(rs.Fields("SecurityLevel").Value))
            rs.Close()
        End If
        Dim info As New SecurityInfo
        info.AllowDisplay = level >= 1
        info.AllowPrint = level >= 1
        info.AllowCreate = level >= 2
        info.AllowAlter = level >= 2
        info.AllowDelete = level >= 3
        Return info
    End Function
End Class
