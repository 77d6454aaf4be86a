' Holds one set of options for a columnar register: a voucher number, ledger and group
' identifiers, on/off display flags, a column-structure string, and a voucher abbreviation and
' type name. Each IParamColumnarRegister property reads or writes a single private field, so no
' setting depends on another and callers may assign them in any order. Reset defers entirely to
' ReportOptionsBase. Three auto-implemented properties at the end sit outside the interface.
Imports Microsoft.VisualBasic.Compatibility
Imports BELMEVEL

#Region "Class Declarations"
''' <summary>
''' Serializable, so any field added here must itself be serializable.
''' </summary>
<Serializable()> _
Public Class ParamColumnarRegister
    Inherits ReportOptionsBase
    Implements IParamColumnarRegister


#Region "Variables"

    ''' <summary>
    ''' VoucherID is 0 until set.
    ''' </summary>
    Private mVoucherID As Integer
    ''' <summary>
    ''' LedgerID and GroupIDs are kept as strings exactly as given and stay Nothing until set.
    ''' </summary>
    Private mLedgerID, mGroupIDs, mColStructure, mVchAbbr, mVchTypeName As String
    ''' <summary>
    ''' These five flags back one property each, as do the six below, and nothing ties one flag to
    ''' another, so ShowColumnar and ShowDetailed may both be True.
    ''' </summary>
    Private mShowVchType, mShowVchNo, mShowVchRef, mShowPartyTaxRegNo, mShowNarration As Boolean
    ''' <summary>
    ''' Every Show flag and IsGroupWise is False until set.
    ''' </summary>
    Private mShowQty, mShowRate, mShowDetailed, mShowColumnar, mShowExtract, mIsGroupWise As Boolean

#End Region


#Region "Properties"

    ''' <summary>
    ''' None of the setters in this class check or change the value they store.
    ''' </summary>
    Public Property VoucherID() As Integer Implements IParamColumnarRegister.VoucherID
        Get
            Return Me.mVoucherID
        End Get
        Set(ByVal Value As Integer)
            ' Zero and negative numbers are stored as given, so a VoucherID deliberately set to 0
            ' cannot be told apart from one never set.
            Me.mVoucherID = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike VoucherID, this identifier is text, and Nothing and an empty string are both stored
    ''' unchanged, so readers that need a value must test for both.
    ''' </summary>
    Public Property LedgerID() As String Implements IParamColumnarRegister.LedgerID
        Get
            Return Me.mLedgerID
        End Get
        Set(ByVal Value As String)
            Me.mLedgerID = Value
        End Set
    End Property

    ''' <summary>
    ''' The whole value stays one string and is not split or checked here, whatever separator it
    ''' holds.
    ''' </summary>
    Public Property GroupIDs() As String Implements IParamColumnarRegister.GroupIDs
        Get
            Return Me.mGroupIDs
        End Get
        Set(ByVal Value As String)
            Me.mGroupIDs = Value
        End Set
    End Property
    Public Property ShowVchType() As Boolean Implements IParamColumnarRegister.ShowVchType
        Get
            Return Me.mShowVchType
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowVchType = Value
        End Set
    End Property

    Public Property ShowVchNo() As Boolean Implements IParamColumnarRegister.ShowVchNo
        Get
            Return Me.mShowVchNo
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowVchNo = Value
        End Set
    End Property

    Public Property ShowVchRef() As Boolean Implements IParamColumnarRegister.ShowVchRef
        Get
            Return Me.mShowVchRef
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowVchRef = Value
        End Set
    End Property

    Public Property ShowPartyTaxRegNo() As Boolean Implements IParamColumnarRegister.ShowPartyTaxRegNo
        Get
            Return Me.mShowPartyTaxRegNo
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowPartyTaxRegNo = Value
        End Set
    End Property

    Public Property ShowNarration() As Boolean Implements IParamColumnarRegister.ShowNarration
        Get
            Return Me.mShowNarration
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowNarration = Value
        End Set
    End Property

    Public Property ShowQty() As Boolean Implements IParamColumnarRegister.ShowQty
        Get

            Return Me.mShowQty
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowQty = Value
        End Set
    End Property

    Public Property ShowRate() As Boolean Implements IParamColumnarRegister.ShowRate
        Get

            Return Me.mShowRate
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowRate = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamColumnarRegister.ShowDetailed
        Get

            Return Me.mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowDetailed = Value
        End Set
    End Property

    Public Property ShowColumnar() As Boolean Implements IParamColumnarRegister.ShowColumnar
        Get

            Return Me.mShowColumnar
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowColumnar = Value
        End Set
    End Property

    Public Property ShowExtract() As Boolean Implements IParamColumnarRegister.ShowExtract
        Get

            Return Me.mShowExtract
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowExtract = Value
        End Set
    End Property

	''' <summary>
	''' Kept apart from GroupIDs: setting either one leaves the other as it was.
	''' </summary>
	Public Property IsGroupWise() As Boolean Implements IParamColumnarRegister.IsGroupWise
		Get
			Return Me.mIsGroupWise
		End Get
		Set(ByVal Value As Boolean)
			' Lower-case value still binds to the Value parameter, since Visual Basic ignores
			' case.
			Me.mIsGroupWise = value
		End Set
	End Property
	
    Public Property ColStructure() As String Implements IParamColumnarRegister.ColStructure
        Get
            Return Me.mColStructure
        End Get
        Set(ByVal Value As String)
            Me.mColStructure = Value
        End Set
    End Property

    ''' <summary>
    ''' VchAbbr and VchTypeName are not derived from VoucherID, and changing one of the three does
    ''' not update the others.
    ''' </summary>
    Public Property VchAbbr() As String Implements IParamColumnarRegister.VchAbbr
        Get
            Return Me.mVchAbbr
        End Get
        Set(ByVal Value As String)
            Me.mVchAbbr = Value
        End Set
    End Property

    Public Property VchTypeName() As String Implements IParamColumnarRegister.VchTypeName
        Get
            Return Me.mVchTypeName
        End Get
        Set(ByVal Value As String)
            Me.mVchTypeName = Value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' Only the base reset runs; no field declared in this class is cleared by this method.
    ''' </summary>
    Public Overrides Sub Reset()
        ' An instance reused after Reset therefore keeps its voucher, ledger, flag and column
        ' settings until each is assigned again.
        MyBase.Reset()
    End Sub
#End Region

    ''' <summary>
    ''' These three are auto-implemented with hidden backing fields and carry no Implements clause,
    ''' so code holding only an IParamColumnarRegister cannot reach them. DateRange holds a single
    ''' Date and starts at the default Date value.
    ''' </summary>
    Public Property DateRange As Date
    ''' <summary>
    ''' Typed as Object, so the compiler accepts any value here and in WindowID, and readers must
    ''' cast what they get back. Both start as Nothing.
    ''' </summary>
    Public Property GridMergeOrder As Object
    Public Property WindowID As Object
End Class
#End Region
