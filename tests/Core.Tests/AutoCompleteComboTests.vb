' Binds an AutoCompleteCombo on a shown form to a two-row table (1 Cash, 2 Bank) and checks how a
' value is chosen and read. SelectedValueSilent selects without raising SelectedIndexChanged,
' while SelectedValue raises it once. Value selects by bound value and reads back as text, and an
' unbound list of strings reads Value as the selected item's text.
Imports System.Windows.Forms
Imports BELMEVEL.UI.Controls

''' <summary>
''' The combo the master screens pick lists with: choosing a value quietly (while a screen loads a
''' record) and reading the chosen value.
''' </summary>
Public Class AutoCompleteComboTests

    Private Shared Function BoundCombo(ByVal form As Form) As AutoCompleteCombo
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("Name", GetType(String))
        dt.Rows.Add(1, "Cash")
        dt.Rows.Add(2, "Bank")
        Dim cbo As New AutoCompleteCombo
        ' The combo is placed on the form so binding builds its items once the form is shown.
        form.Controls.Add(cbo)
        cbo.DisplayMember = "Name"
        cbo.ValueMember = "ID"
        ' DisplayMember and ValueMember are set before DataSource, so the rows bind by Name and ID
        ' as soon as the data arrives.
        cbo.DataSource = dt
        Return cbo
    End Function

    <Fact>
    Public Sub SelectedValueSilentSelectsWithoutSelectedIndexChanged()
        Using f As New Form
            Dim cbo As AutoCompleteCombo = BoundCombo(f)
            f.Show()
            Dim raised As Integer = 0
            AddHandler cbo.SelectedIndexChanged, Sub(s, e) raised += 1
            ' Value 2 is the Bank row; the raised count must stay 0.
            cbo.SelectedValueSilent = 2
            Assert.Equal("Bank", cbo.Text)
            Assert.Equal(0, raised)
            ' The ordinary setter must raise exactly once, which also proves the handler counting
            ' it is wired.
            cbo.SelectedValue = 1
            Assert.Equal(1, raised)
        End Using
    End Sub

    <Fact>
    Public Sub ValueIsTheBoundValueOrTheTextOfAnUnboundList()
        Using f As New Form
            Dim cbo As AutoCompleteCombo = BoundCombo(f)
            f.Show()
            cbo.Value = 2
            Assert.Equal("Bank", cbo.Text)
            ' Value comes back as the string "2", not the integer that was set.
            Assert.Equal("2", cbo.Value)
            Dim printers As New AutoCompleteCombo
            f.Controls.Add(printers)
            printers.Items.Add("Default")
            printers.Items.Add("Laser")
            printers.SelectedIndex = 1
            ' With no DataSource, Value falls back to the text at SelectedIndex 1, "Laser".
            Assert.Equal("Laser", printers.Value)
            ' DataTable must be the very instance given as DataSource.
            Assert.Same(CType(cbo.DataSource, DataTable), cbo.DataTable)
        End Using
    End Sub

End Class
