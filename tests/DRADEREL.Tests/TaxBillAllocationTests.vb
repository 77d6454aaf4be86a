' Checks how a TaxBillAllocation saves to and loads from XML, how it handles empty and non-numeric
' input, and how service tax and cess are removed from an amount that includes them. Navigator
' parses an XML string and positions on its root element, which is what LoadXML is given together
' with a namespace manager over a new NameTable. The round trip compares every field set before
' saving and then the rewritten XML itself.
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath

''' <summary>
''' A tax bill allocation saved to its short-tag XML and read back.
''' </summary>
Public Class TaxBillAllocationTests

    Private Shared Function Navigator(ByVal xml As String) As XPathNavigator
        Dim nav As XPathNavigator = New XPathDocument(New StringReader(xml)).CreateNavigator()
        ' Moves from the document node onto the top element, so LoadXML starts on the allocation's
        ' own element.
        nav.MoveToFirstChild()
        Return nav
    End Function

    <Fact>
    Public Sub SavedXmlLoadsBackTheSameValues()
        ' The element name TBA is given to the constructor, and the hand-written XML in the
        ' invalid-amount test uses the same name.
        Dim saved As New TaxBillAllocation("TBA")
        saved.Name = "Bill 7"
        saved.Amount = 1234.5D
        saved.GrossAmount = 1500D
        saved.TDSTaxRate = 2D
        saved.StPartyLedgerID = 42
        saved.IsInputAvail = True

        Dim xml As String = saved.GetXML()
        Dim loaded As New TaxBillAllocation()

        Assert.True(loaded.LoadXML(Navigator(xml), New XmlNamespaceManager(New NameTable())))
        Assert.Equal("Bill 7", loaded.Name)
        Assert.Equal(1234.5D, loaded.Amount)
        Assert.Equal(1500D, loaded.GrossAmount)
        Assert.Equal(2D, loaded.TDSTaxRate)
        Assert.Equal(42, loaded.StPartyLedgerID)
        Assert.True(loaded.IsInputAvail)
        ' The element name travels too: the loaded allocation writes the same XML.
        Assert.Equal(xml, loaded.GetXML())
    End Sub

    <Fact>
    Public Sub AnAllocationWithNothingSetWritesNoXml()
        Dim empty As New TaxBillAllocation("TBA")

        ' With nothing set, GetXML returns an empty string and leaves a validation message in its
        ' place.
        Assert.Equal("", empty.GetXML())
        Assert.Equal("TaxBilAllocation is InValid", empty.ValidationErrorEventText)
    End Sub

    <Fact>
    Public Sub AnAmountThatIsNoNumberStopsTheLoad()
        Dim loaded As New TaxBillAllocation()

        ' A non-numeric value in C_T is enough to make LoadXML return False and record why in
        ' ValidationErrorEventText.
        Assert.False(loaded.LoadXML(Navigator("<TBA><N_T>Bill 7</N_T><C_T>abc</C_T></TBA>"), New XmlNamespaceManager(New NameTable())))
        Assert.Equal("Invalid amount value", loaded.ValidationErrorEventText)
    End Sub

    <Fact>
    Public Sub TheServiceTaxAndCessAreTakenOutOfAnAmountThatIncludesThem()
        Dim allocation As New TaxBillAllocation("TBA")

        ' With rates 10 and 2.5 the expected base is 1125 / 1.125 = 1000, so 12.5% in all is taken
        ' out: 100 and 25.
        allocation.CalculateServiceTaxCess(1125D, 10D, 2.5D, "Dr")

        Assert.Equal(1000D, allocation.Amount)
    End Sub

End Class
