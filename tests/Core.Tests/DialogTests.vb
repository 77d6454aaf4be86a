Imports BELMEVEL.UI

''' <summary>
''' The login and access dialogs open with their (placeholder) resources.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub LoginDialogOpensAndEscapeCancelsIt()
        Using dlg As New DlgLogin
            dlg.Show()
            dlg.KeyPreview = True
            Dim onKeyDown = GetType(System.Windows.Forms.Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            onKeyDown.Invoke(dlg, New Object() {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Escape)})
            Assert.Equal(System.Windows.Forms.DialogResult.Cancel, dlg.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub AccessDialogsOpenWithTheirImages()
        Using denied As New DlgAccessDenied, request As New DlgPermissionRequest
            denied.Show()
            request.Show()
            Assert.True(denied.Visible)
            Assert.True(request.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' The base screen of the galleries opens with its image lists; its title shows on the
    ''' title button after a space, and Title gives it back as set.
    ''' </summary>
    <Fact>
    Public Sub BaseScreenOpensAndShowsItsTitle()
        Using screen As New BaseScreen
            screen.Show()
            screen.Title = "Masters"

            Dim titleButton = CType(GetType(BaseScreen).GetProperty("ButtonTitle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(screen, Nothing), System.Windows.Forms.Control)
            Assert.Equal(" Masters", titleButton.Text)
            Assert.Equal("Masters", screen.Title)
        End Using
    End Sub

    ''' <summary>
    ''' Each row of a list paints its own title: two rows with different titles look different.
    ''' </summary>
    <Fact>
    Public Sub ListRowsPaintTheirOwnTitles()
        Using list As New BELMEVEL.UI.Controls.MyList With {.Size = New System.Drawing.Size(200, 60)}, page As New System.Drawing.Bitmap(200, 60)
            For Each title As String In {"Sales", "Purchase"}
                list.Items.Add(New BELMEVEL.UI.Controls.MyListItemRow(list, title, title, "", Nothing) With {.Visible = True, .Height = 25})
            Next
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(page)
                GetType(System.Windows.Forms.Control).GetMethod("OnPaint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, New Object() {New System.Windows.Forms.PaintEventArgs(g, New System.Drawing.Rectangle(0, 0, 200, 60))})
            End Using
            Dim rowPixels As Func(Of Integer, String) = Function(top) String.Join(",", From y In Enumerable.Range(top, 25), x In Enumerable.Range(1, 190) Select page.GetPixel(x, y).ToArgb())
            Assert.NotEqual(rowPixels(2), rowPixels(27))
        End Using
    End Sub

    ''' <summary>
    ''' A grid printed on one page with page numbers is "Page 1 of 1" in the footer, whatever its
    ''' row count: the footers of a 5-row and a 9-row grid are drawn alike.
    ''' </summary>
    <Fact>
    Public Sub PrintedGridFooterCountsPagesNotRows()
        Dim footer As Func(Of Integer, String) =
            Function(rows)
                Using grid As New Syncfusion.Windows.Forms.Grid.GridControl With {.RowCount = rows, .ColCount = 1}, doc As New GridPrintAtLocDocument(grid, True) With {.bPageNo = True}, page As New System.Drawing.Bitmap(400, 300)
                    Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(page)
                        g.Clear(System.Drawing.Color.White)
                        Dim print = Function(name As String, e As EventArgs) GetType(GridPrintAtLocDocument).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(doc, New Object() {e})
                        print("OnBeginPrint", New System.Drawing.Printing.PrintEventArgs())
                        print("OnPrintPage", New System.Drawing.Printing.PrintPageEventArgs(g, New System.Drawing.Rectangle(20, 20, 360, 250), New System.Drawing.Rectangle(0, 0, 400, 300), Nothing))
                    End Using
                    Return String.Join(",", From y In Enumerable.Range(270, 30), x In Enumerable.Range(0, 400) Select page.GetPixel(x, y).ToArgb())
                End Using
            End Function
        Assert.Equal(footer(5), footer(9))
    End Sub
End Class
