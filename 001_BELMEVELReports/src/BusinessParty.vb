Namespace Global.BELMEVEL
    ''' <summary>The account codes and fixed account keys the cash and fund flow reports read.</summary>
    Public NotInheritable Class BusinessParty
        Private Sub New()
        End Sub

        ''' <summary>The account code (ACMaster.FCode) of a cash or a bank account (a guess at the codes).</summary>
        Public Enum AccountCode
            Cash = 1
            Bank = 2
        End Enum

        ''' <summary>The key (ACMaster.AcMasterKey) of the foreign exchange gain/loss account, which
        ''' the flow reports leave out (a guess at the key).</summary>
        Public Const ForexGainLossKey As String = "FOREXGAINLOSS"
    End Class
End Namespace
