Partial Class PaymentAdviceDataset
End Class
