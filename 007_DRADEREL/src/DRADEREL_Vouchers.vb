' Declares contracts for pluggable code. IBusinessLogic has pre- and post-save and delete hooks
' that share a context object. ICustomObject is a keyed object bound to a parent voucher that can
' load, save, delete, validate and write XML. eTypeOfDuty lists kinds of duty.
Imports System.ComponentModel
Imports BELMEVEL
Imports System.Data
Imports System.Xml.XPath
Imports System.Xml

Public Interface IBusinessLogic

    Property ContextObject() As Object

    Sub RunPreSave()

    Sub RunPreDelete()

    Sub RunPostSave()

    Sub RunPostDelete()

End Interface

Public Interface ICustomObject
    Inherits IPluginAdaptor

#Region " Members "

    Property Parent() As IVoucher

    ReadOnly Property Key() As String

    Function Load() As Boolean

    Function Save() As Boolean

    Function Delete() As Boolean

    Function IsValid() As Boolean

    Function GetXML() As String

#End Region

End Interface

''' <summary>
''' Unknown is the first member, so it is the zero default of an unassigned eTypeOfDuty.
''' </summary>
Public Enum eTypeOfDuty
    Unknown
    AdditionalDuty
    OnTotalSales
    SurchargeOnTax
    TaxBasedOnRate
End Enum
