' Holds fixed display text for assessee types and assessee categories as string constants. Each
' set has a shared method that copies its constants into a new list in a fixed order. Because the
' values are Const, they are compiled into any code that references them, so changed text reaches
' callers only after they are rebuilt.
Namespace FBT
Public Class AssesseeType
    Public Const ArtificialJuridicalPerson As String = "Artificial Juridical Person"
    Public Const AssociationofPersons As String = "Association of Persons"
    Public Const BodyofIndividuals As String = "Body of Individuals"
    Public Const FirmsDomesticCompanies As String = "Firms/ Domestic Companies"
    Public Const LocalAuthority As String = "Local Authority"
    Public Const NonDomesticCompanies As String = "Non - Domestic Companies"
    ''' <summary>
    ''' Returns the six types in the order of the Add calls, with Artificial Juridical Person first
    ''' and Non - Domestic Companies last. A new list is built on each call, so a caller may change
    ''' it without affecting later calls.
    ''' </summary>
    Public Shared Function GetListOfAssesseeTypeNames() As List(Of String)
        Dim lst As New List(Of String)
        lst.Add(ArtificialJuridicalPerson)
        lst.Add(AssociationofPersons)
        lst.Add(BodyofIndividuals)
        lst.Add(FirmsDomesticCompanies)
        lst.Add(LocalAuthority)
        lst.Add(NonDomesticCompanies)
        Return lst
    End Function

End Class

Public Class AssessCategory
    Public Const CarriageofPassengersOrGoodsbyAircraftAsstring As String = "Carriage of Passengers Or Goods by Aircraft"
    Public Const CarriageOfPassengersOrGoodsByMotorCar As String = "Carriage of Passengers Or Goods by Motor Car"
    Public Const ConstructionBusiness As String = "Construction Business"
    Public Const Hotel As String = "Hotel"
    Public Const InTheBusinessOfCarriagePassengers As String = "In the Business of Carriage Passengers"
    Public Const ManufactureProductionOfComputerSoftware As String = "Manufacture/Production of Computer Software"
    Public Const ManufactureProductionOfPharmaceuticals As String = "Manufacture/Production of Pharmaceuticals"
    Public Const Others As String = "Others"
    Public Const CarriageOfPassengersOrGoodsByShip As String = "Carriage of Passengers Or Goods by Ship"
    ''' <summary>
    ''' Returns the nine categories in the order of the Add calls. Others comes eighth and the ship
    ''' carriage entry follows it, so Others is not the last item. A new list is built on each call.
    ''' </summary>
    Public Shared Function GetListOfAssesseeCategoryNames() As List(Of String)
        Dim lst As New List(Of String)
        lst.Add(CarriageofPassengersOrGoodsbyAircraftAsstring)
        lst.Add(CarriageOfPassengersOrGoodsByMotorCar)
        lst.Add(ConstructionBusiness)
        lst.Add(Hotel)
        lst.Add(InTheBusinessOfCarriagePassengers)
        lst.Add(ManufactureProductionOfComputerSoftware)
        lst.Add(ManufactureProductionOfPharmaceuticals)
        lst.Add(Others)
        lst.Add(CarriageOfPassengersOrGoodsByShip)
        Return lst
    End Function
End Class
End Namespace
