Partial Class AttendanceLedgerDataset
End Class
