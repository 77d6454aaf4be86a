Partial Class GratuitySummaryDataset
End Class
