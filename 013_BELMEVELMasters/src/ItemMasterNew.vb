''' <summary>
''' The item master's MRP entry: pick an item, give its MRP, save. LoadData opens an MRP record.
''' Reached through its default instance frmItemMasterNew (DefaultForms).
''' </summary>
Public Class ItemMasterNew
    Inherits Form

    Private ReadOnly cmbItem As New ComboBox
    Private ReadOnly txtMRP As New TextBox
    Private ReadOnly btnSave As New Button
    Private ReadOnly btnClose As New Button
    Private ReadOnly mrp As New BizLogic.MRPItem

    Public Sub New()
        Text = "Item MRP"
        ClientSize = New Size(330, 110)
        cmbItem.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDownList
        cmbItem.SetBounds(80, 10, 240, 21)
        txtMRP.SetBounds(80, 40, 120, 20)
        btnSave.Text = "&Save"
        btnSave.SetBounds(164, 75, 75, 25)
        btnClose.Text = "&Close"
        btnClose.SetBounds(245, 75, 75, 25)
        AddHandler btnSave.Click, Sub(s, e) SaveEntry()
        AddHandler btnClose.Click, Sub(s, e) Close()
        Controls.AddRange(New Control() {New Label With {.Text = "Item", .Location = New Point(10, 13), .AutoSize = True}, cmbItem, _
            New Label With {.Text = "MRP", .Location = New Point(10, 43), .AutoSize = True}, txtMRP, btnSave, btnClose})
        Dim items As DataTable = New BizLogic.Item().List.Tables(0)
        cmbItem.DisplayMember = "ItemName"
        cmbItem.ValueMember = "ItemId"
        cmbItem.DataSource = items
    End Sub

    ''' <summary>A blank entry: no item picked, no MRP.</summary>
    Public Sub CreateNew()
        cmbItem.SelectedIndex = -1
        txtMRP.Text = ""
    End Sub

    ''' <summary>Shows the MRP record with this ID (a blank entry when there is none).</summary>
    Public Sub LoadData(ByVal mrpId As String)
        Dim dr As DataRow = mrp.GetById(CInt(mrpId))
        If dr Is Nothing Then CreateNew() : Return
        cmbItem.SelectedValue = dr("ItemId")
        txtMRP.Text = Convert.ToString(dr("MRP"))
    End Sub

    ''' <summary>Saves the MRP of the picked item; an item and a number are needed.</summary>
    Private Sub SaveEntry()
        If cmbItem.SelectedValue Is Nothing OrElse Not IsNumeric(txtMRP.Text) Then
            MessageBox.Show("Select an item and enter its MRP.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        mrp.Save(CInt(cmbItem.SelectedValue), CDec(txtMRP.Text))
        Close()
    End Sub
End Class
