''' <summary>
''' The reminder frequencies of a memorized entry, in the "Every N Unit" form ReminderDate reads.
''' </summary>
Public Module D20_DocumentFrequency
    Public Sub Populate(ByVal combo As ComboBox)
        combo.Items.Clear()
        combo.Items.AddRange(New Object() {"Every 1 Day", "Every 1 Week", "Every 2 Weeks", "Every 1 Month", "Every 3 Months", "Every 6 Months", "Every 12 Months"})
    End Sub
End Module
