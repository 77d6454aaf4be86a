' Gives fixed string identifiers, each a GUID written in braces, to application windows and master
' screens, grouped into classes by area under WID and WID.Masters. The classes hold only
' constants, with no methods and no state. As Const values they are compiled into every caller, so
' changing one means rebuilding the code that uses it. The letter case of the hex digits differs
' between constants, so a case-sensitive string comparison must match the exact text, whereas
' parsing with Guid ignores case.
Namespace WID

''' <summary>
''' This Class consists of various Others windows
''' </summary>
''' <remarks></remarks>
Public Class Others
    ''' <summary>
    ''' Being constants, these values can be used directly as Case labels in a Select Case over a
    ''' window identifier.
    ''' </summary>
    Public Const HomePage As String = "{74CE9156-35FF-4953-A042-3D3AF947EBE9}"
    Public Const MastersGallery As String = "{A279E17A-7FC3-4fa7-A4AA-4CEFA151B015}"
    Public Const ReportsGallery As String = "{C814AA18-672E-4e4a-B5C5-E38D62D52067}"
    Public Const VouchersGallery As String = "{A40BA943-16D1-49d6-B570-1257D7ACDDCD}"

    Public Const Features As String = "{9F80B343-F634-4B69-9290-C9186C05E44E}"
    Public Const Configuration As String   = "{D6E5B2D4-7637-484B-AFFE-FD4A4CDA082D}"
    Public Const CompanyInformation As String = "{EE7E0476-59D2-4885-B720-C59BC3FE6DE7}"
    Public Const Backup As String = "{FB6F72A9-8798-4D96-826E-376E4573E78C}"
    Public Const BackupOptions As String = "{2237AC13-216C-4FF4-9FBD-4AD85130D9AF}"
    Public Const CreateReportTemplates As String = "{7C4354A7-71CD-4CF6-B364-DF1D58386A1D}"

    Public Const Search As String = "{F18D63BC-188C-49f4-9ED5-13B288E084BA}"

    Public Const ImportBridge As String = "{91E6F44A-A591-4021-AF91-096A92D00710}"

    Public Const SecurityProfiles As String = "{9BBCEE24-13B6-4a9e-939A-19F7BC09F39A}"

    Public Const AllowSeparateDiscountcolumn As String = "{11B18DC0-C3EB-4899-AF4A-32049C37D604}"

    ''' <summary>
    ''' Import and Export are identifiers separate from ImportBridge, so each must be referenced by
    ''' its own constant.
    ''' </summary>
    Public Const Import As String = "{BDDF22C4-8B7D-4d41-B15D-C7E6C6BE99DA}"
    Public Const Export As String = "{7DB0BF19-FCB0-4cd1-AAAF-8133654999E5}"

End Class

''' <summary>
''' Identifiers for the synchronization server, client and company settings windows, all written
''' with lowercase hex digits.
''' </summary>
Public Class Synchronization
    Public Const Server As String = "{ebd205ad-7c88-41cc-a734-f3b3b32d6a33}"
    Public Const Client As String = "{ef44321b-7138-4438-b5f9-3bc7fd1fef35}"
    Public Const CompanySettings As String = "{1df2977e-3d00-40e3-9eb3-33eb05d77cd5}"
End Class
End Namespace

Namespace WID.Masters


''' <summary>
''' This Class consists of Statutory based masters GUIDS
''' </summary>
''' <remarks></remarks>
Public Class Statutory

    ''' <summary>
    ''' Identifiers for statutory master screens. These six use lowercase hex, while the FBT pair
    ''' below mixes upper- and lowercase groups.
    ''' </summary>
    Public Const CollecteeTypes As String = "{38c2dee0-6793-4c72-b952-33337612eeef}"
    Public Const DeducteeTypes As String = "{870a913f-2feb-4c39-a531-76f4ff567309}"
    Public Const TCSNatureOfGoods As String = "{cac0cb45-ecaf-4e32-a381-f7f87c11e119}"
    Public Const TDSNatureOfPymts As String = "{113624f8-6604-4792-8531-925e34509c12}"
    Public Const TaxClassification As String = "{3bd97614-c1be-46f9-8b72-6c8f3ecb8583}"
    Public Const ServiceCategory As String = "{8336fe9f-226b-4192-9c8f-b736d3b95f2a}"

    Public Const FBTAssesseeType As String = "{25490C63-854E-463f-902B-725B0E92066D}"
    Public Const FBTCategory As String = "{EC68AD35-EC9A-4c2e-A380-97D0B40F0039}"

End Class
''' <summary>
''' Identifiers for accounting masters, from groups and ledgers to projects and customer ledgers.
''' Ledger here is a GUID string, distinct from the plain table name DBTables.Ledger, even though
''' both constants share the name.
''' </summary>
Public Class Accounts
    Public Const Groups As String = "{8793CB5A-9FC2-40D5-9CFB-AA32E0100297}"
    Public Const Ledger As String = "{7FABCB54-A9C0-4510-A247-505D56F7005C}"
    Public Const CreditLimit As String = "{37a0e081-4d62-4e99-b1b3-88924f695074}"
    Public Const CostCategories As String = "{C646BB22-613B-48C1-B667-19F682219735}"
    Public Const CostCentres As String = "{CF78CD22-70B9-4E60-B8C7-E4BE00ED1A4A}"
    Public Const Budgets As String = "{568BC041-10E6-48BB-965A-A6B8D9DB7DE2}"
    Public Const Scenarios As String = "{0FA807CE-A479-4591-B34F-9235100CC0B3}"
    Public Const VoucherTypes As String = "{93B81507-7385-41A4-B265-6337990C5B15}"
    Public Const Currencies As String = "{25819A51-779E-4C5C-B210-48461617E1FF}"
    Public Const CostCentreClass As String = "{4388BEB8-44B7-4438-B504-9932BEDB56C3}"
    Public Const RateOfExchange As String = "{ccfb720b-757d-435b-b92a-7e428a4de262}"
    Public Const FavouriteLedger As String = "{dd5ade1a-2cf3-4ec2-83d9-2b7c49d1287b}"
    Public Const Address As String = "{06449FE3-2CF1-4f36-8044-BD3E00329106}"
    Public Const Project As String = "{0FA6BCDA-0545-4390-8398-5344688344E1}"
    Public Const ProjectStatus As String = "{BA559B91-2D75-48aa-AAD8-2DAE5793883F}"
    Public Const CustomerLedger As String = "{A2E42AFA-2E55-4605-9202-9ECB4D868F40}"
End Class

''' <summary>
''' Identifiers for the manufacturing setup screens: machine definitions, work centres, sequences
''' and routings.
''' </summary>
Public Class ManufacturingProcess
    Public Const MachineDefinition As String = "{FB6636D8-9737-4070-A69A-11E10D729E9F}"
    Public Const WorkCenter As String = "{25545444-7053-45e7-A96F-D84374703EA6}"
    Public Const Sequence As String = "{89F0812E-D193-4d77-A242-5416B88BE708}"
    Public Const Routing As String = "{DBDFCA90-08B4-43bc-831A-A53C174733D8}"
End Class
End Namespace
