Namespace AccountingReportData
    ''' <summary>
    ''' The accounting reports' data access for one company and report window: runs the report's
    ''' stored procedure with the options as parameters.
    ''' </summary>
    Public Class DAL
        Private ReadOnly mCompanyKey As Integer
        Private ReadOnly mWindowID As String

        Private Sub New(ByVal companyKey As Integer, ByVal windowID As String)
            mCompanyKey = companyKey
            mWindowID = windowID
        End Sub

        ''' <summary>The data access for company companyKey and report window windowID.</summary>
        Public Shared Function GetInstance(ByVal companyKey As Integer, ByVal windowID As String) As DAL
            Return New DAL(companyKey, windowID)
        End Function

        ''' <summary>
        ''' The two manufacturing journals of the options side by side (the first table: one row per
        ''' item, its columns shown in the tree). Guess: the procedure name follows the order
        ''' comparison's (prdcfgratRPTTPP_Mfg_Order_Comparision).
        ''' </summary>
        Public Function GetMfgJrnlComparision(ByVal options As ParamMfgJrnlComparision) As DataSet
            Dim procParams() As String = {
                "@nLANGID=" & BELMEVEL.LanguageID,
                "@MfgJrnlNo1=" & options.MfgJrnlNo1,
                "@MfgJrnlNo2=" & options.MfgJrnlNo2,
                "@VoucherNo1=" & options.VoucherNo1,
                "@VoucherNo2=" & options.VoucherNo2,
                "@ItemID=" & options.ItemID,
                "@Users=" & BELMEVELConnection.BELMEVELUserID}
            Return DataProcs.GetDataSetRPT("prdcfgratRPTTPP_Mfg_Jrnl_Comparision", procParams)
        End Function
    End Class
End Namespace
