Imports System.IO
Imports System.Xml.Linq
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Saves the layout of a smart list's grid view or pivot grid as a named template, one XML file
''' per list and template in the user's application data folder.
''' </summary>
Public NotInheritable Class SharedSmartListFunctions
    Private Sub New()
    End Sub

    Public Shared Property BaseView As BaseView
    Public Shared Property PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl

    ''' <summary>
    ''' The file of a list's template.
    ''' </summary>
    Public Shared Function LayoutFile(ByVal listID As String, ByVal templateName As String) As String
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "BELMEVEL", "SmartList", listID)
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, templateName & ".xml")
    End Function

    ''' <summary>
    ''' Writes the grid view's columns (field, caption, position, width, visibility) when isGrid,
    ''' else the pivot grid's layout, as the template of the list.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal isGrid As Boolean, ByVal listID As String, ByVal templateName As String)
        Dim file = LayoutFile(listID, templateName)
        Dim view = TryCast(BaseView, ColumnView)
        If isGrid AndAlso view IsNot Nothing Then
            Dim root As New XElement("GridLayout")
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
                root.Add(New XElement("Column", New XAttribute("FieldName", If(c.FieldName, "")), New XAttribute("Caption", If(c.Caption, "")),
                                      New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width), New XAttribute("Visible", c.Visible)))
            Next
            root.Save(file)
        ElseIf PivotGrid IsNot Nothing Then
            PivotGrid.SaveLayoutToXml(file)
        End If
    End Sub
End Class
