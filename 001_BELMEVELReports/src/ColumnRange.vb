''' <summary>
''' The column layout of one merged report block (the options type T says which report): how many
''' column groups it may show (MaxColumns), and the groups added so far, each a number of grid
''' columns under a group number starting at a grid column. ColumnCount is the number of grid
''' columns the groups take.
''' </summary>
Public Class ColumnRange(Of T)
    Public Property MaxColumns As Integer
    Private ReadOnly mGroups As New List(Of Integer())

    ''' <summary>Adds a group of columnCount columns, numbered colGroup, from grid column startColumn.</summary>
    Public Sub AddColGroup(ByVal columnCount As Integer, ByVal colGroup As Integer, ByVal startColumn As Integer)
        mGroups.Add(New Integer() {columnCount, colGroup, startColumn})
    End Sub

    Public ReadOnly Property ColumnCount() As Integer
        Get
            Dim n As Integer
            For Each g As Integer() In mGroups
                n += g(0)
            Next
            Return n
        End Get
    End Property
End Class
