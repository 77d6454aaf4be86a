<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CenvatRule7Input
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Forms Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CenvatRule7Input))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportTitle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.FieldBold = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Field = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Field8 = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Field8Bold = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.XrLblToDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLblFromDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell40 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell42 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell43 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell44 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell45 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell46 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell47 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell48 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell49 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell50 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell51 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell52 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell53 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell54 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell55 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell56 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell57 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell58 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell59 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell60 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell61 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell62 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell63 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell64 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell66 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell65 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell67 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell68 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell69 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell70 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell73 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell72 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell74 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell71 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell76 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell75 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell79 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell78 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell80 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell77 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell82 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell81 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell203 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell204 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell205 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell206 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell207 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell208 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell209 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell210 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell211 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell212 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell213 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell214 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell215 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell216 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell217 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell218 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell219 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell220 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell221 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell222 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell223 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell224 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell225 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell226 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell227 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell228 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell229 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell230 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell231 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell232 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow15 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell233 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell234 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell235 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell236 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell237 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell238 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell239 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell240 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell241 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell242 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell243 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell244 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell245 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell246 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell247 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow16 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell248 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell249 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell250 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell251 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell252 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell253 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell254 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell255 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell256 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell257 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell258 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell259 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell260 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell261 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell262 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow17 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell263 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell264 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell265 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell266 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell267 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell268 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell269 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell270 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell271 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell272 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell273 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell274 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell275 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell276 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell277 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow18 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell278 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell279 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell280 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell281 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell282 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell283 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell284 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell285 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell286 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell287 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell288 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell289 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell290 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell291 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell292 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow19 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell293 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell294 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell295 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell296 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell297 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell298 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell299 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell300 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell301 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell302 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell303 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell304 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell305 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell306 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell307 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow20 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell308 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell309 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell310 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell311 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell312 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell313 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell314 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell315 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell316 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell317 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell318 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell319 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell320 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell321 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell322 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.HeightF = 3.0!
        Me.Detail.Name = "Detail"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabel2, Me.XrLblToDate, Me.XrLblFromDate, Me.XrLabel4, Me.XrLabel3})
        Me.ReportHeader.HeightF = 95.20959!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.CanShrink = True
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(682.2847!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Scripts.OnBeforePrint = "XrLabel1_BeforePrint"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(583.3333!, 13.66667!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Text"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel2
        '
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.CanShrink = True
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(682.2847!, 80.33959!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Scripts.OnBeforePrint = "XrLabel2_BeforePrint"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(583.3333!, 13.66667!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Text"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'ReportTitle
        '
        Me.ReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTitle.Name = "ReportTitle"
        '
        'FieldBold
        '
        Me.FieldBold.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FieldBold.Name = "FieldBold"
        '
        'Field
        '
        Me.Field.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Field.Name = "Field"
        '
        'Field8
        '
        Me.Field8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field8.Name = "Field8"
        '
        'Field8Bold
        '
        Me.Field8Bold.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Field8Bold.Name = "Field8Bold"
        '
        'XrLblToDate
        '
        Me.XrLblToDate.CanGrow = False
        Me.XrLblToDate.CanShrink = True
        Me.XrLblToDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLblToDate.LocationFloat = New DevExpress.Utils.PointFloat(682.2847!, 60.33959!)
        Me.XrLblToDate.Name = "XrLblToDate"
        Me.XrLblToDate.Scripts.OnBeforePrint = "XrLblToDate_BeforePrint"
        Me.XrLblToDate.SizeF = New System.Drawing.SizeF(583.3333!, 13.66667!)
        Me.XrLblToDate.StylePriority.UseFont = False
        Me.XrLblToDate.StylePriority.UseTextAlignment = False
        Me.XrLblToDate.Text = "Text"
        Me.XrLblToDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLblFromDate
        '
        Me.XrLblFromDate.CanGrow = False
        Me.XrLblFromDate.CanShrink = True
        Me.XrLblFromDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLblFromDate.LocationFloat = New DevExpress.Utils.PointFloat(682.2847!, 40.33959!)
        Me.XrLblFromDate.Name = "XrLblFromDate"
        Me.XrLblFromDate.Scripts.OnBeforePrint = "XrLblFromDate_BeforePrint"
        Me.XrLblFromDate.SizeF = New System.Drawing.SizeF(583.3333!, 13.66667!)
        Me.XrLblFromDate.StylePriority.UseFont = False
        Me.XrLblFromDate.StylePriority.UseTextAlignment = False
        Me.XrLblFromDate.Text = "Text"
        Me.XrLblFromDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(365.7084!, 60.33959!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(279.2084!, 13.66667!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "To Date   : "
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(365.7084!, 40.33959!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(279.2084!, 13.66667!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "From Date   : "
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.DataSource = Me.BindingSource1
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.HeightF = 0.0!
        Me.Detail1.Name = "Detail1"
        '
        'XrTable1
        '
        Me.XrTable1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow2})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1266.321!, 74.66667!)
        Me.XrTable1.StylePriority.UseFont = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1, Me.XrTableCell2, Me.XrTableCell4, Me.XrTableCell5, Me.XrTableCell6, Me.XrTableCell3, Me.XrTableCell7, Me.XrTableCell8, Me.XrTableCell9, Me.XrTableCell10})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 0.4
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Text = "(1)"
        Me.XrTableCell1.Weight = 0.138906774839342
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Text = "(2)"
        Me.XrTableCell2.Weight = 0.138906774839342
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.Text = "(3)"
        Me.XrTableCell4.Weight = 0.138906774839342
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Text = "(4)"
        Me.XrTableCell5.Weight = 0.13890677483934199
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.Text = "(5)"
        Me.XrTableCell6.Weight = 0.138906774839342
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Text = "(6)"
        Me.XrTableCell3.Weight = 0.138906774839342
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Text = "(7)"
        Me.XrTableCell7.Weight = 0.138906774839342
        '
        'XrTableCell8
        '
        Me.XrTableCell8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.Text = "(8)"
        Me.XrTableCell8.Weight = 0.138906774839342
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Text = "(9)"
        Me.XrTableCell9.Weight = 0.138906774839342
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.Text = "(10)"
        Me.XrTableCell10.Weight = 0.138906774839342
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell11, Me.XrTableCell12, Me.XrTableCell13, Me.XrTableCell14, Me.XrTableCell15, Me.XrTableCell16, Me.XrTableCell17, Me.XrTableCell18, Me.XrTableCell26, Me.XrTableCell22, Me.XrTableCell27, Me.XrTableCell21, Me.XrTableCell28, Me.XrTableCell23, Me.XrTableCell19, Me.XrTableCell24, Me.XrTableCell25, Me.XrTableCell20})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.6
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.Text = "1."
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Name = "XrTableCell12"
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Name = "XrTableCell13"
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Name = "XrTableCell14"
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Name = "XrTableCell15"
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Name = "XrTableCell16"
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Name = "XrTableCell17"
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Name = "XrTableCell18"
        '
        'XrTableCell26
        '
        Me.XrTableCell26.Name = "XrTableCell26"
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Name = "XrTableCell22"
        '
        'XrTableCell27
        '
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.Text = "2."
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Name = "XrTableCell21"
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Name = "XrTableCell28"
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Name = "XrTableCell23"
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Name = "XrTableCell19"
        '
        'XrTableCell24
        '
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.Text = "3."
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Name = "XrTableCell25"
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Name = "XrTableCell20"
        '
        'ReportFooter
        '
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrTable2
        '
        Me.XrTable2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1266.321!, 21.47919!)
        Me.XrTable2.StylePriority.UseFont = False
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell39, Me.XrTableCell40, Me.XrTableCell41, Me.XrTableCell42, Me.XrTableCell43, Me.XrTableCell44, Me.XrTableCell45, Me.XrTableCell46, Me.XrTableCell47, Me.XrTableCell48, Me.XrTableCell49, Me.XrTableCell50, Me.XrTableCell51, Me.XrTableCell52, Me.XrTableCell53, Me.XrTableCell54, Me.XrTableCell55, Me.XrTableCell56})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0!
        '
        'XrTableCell39
        '
        Me.XrTableCell39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell39.Name = "XrTableCell39"
        Me.XrTableCell39.Text = "Sl. No"
        Me.XrTableCell39.Weight = 0.13893238769124506
        '
        'XrTableCell40
        '
        Me.XrTableCell40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell40.Name = "XrTableCell40"
        Me.XrTableCell40.Text = "Date of issue"
        Me.XrTableCell40.Weight = 0.13893238769124506
        '
        'XrTableCell41
        '
        Me.XrTableCell41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell41.Name = "XrTableCell41"
        Me.XrTableCell41.Text = "No. and date of Invoice or T.R.6 challan"
        Me.XrTableCell41.Weight = 0.13893238769124506
        '
        'XrTableCell42
        '
        Me.XrTableCell42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell42.Name = "XrTableCell42"
        Me.XrTableCell42.Text = "Name of the Buyer and Place of removal"
        Me.XrTableCell42.Weight = 0.13893238769124506
        '
        'XrTableCell43
        '
        Me.XrTableCell43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell43.Name = "XrTableCell43"
        Me.XrTableCell43.Text = "Destination of the goods"
        Me.XrTableCell43.Weight = 0.13893238769124506
        '
        'XrTableCell44
        '
        Me.XrTableCell44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell44.Name = "XrTableCell44"
        Me.XrTableCell44.Text = "Description of the goods"
        Me.XrTableCell44.Weight = 0.13893238769124506
        '
        'XrTableCell45
        '
        Me.XrTableCell45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell45.Name = "XrTableCell45"
        Me.XrTableCell45.Text = "Central Excise registration No."
        Me.XrTableCell45.Weight = 0.13893238769124506
        '
        'XrTableCell46
        '
        Me.XrTableCell46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell46.Name = "XrTableCell46"
        Me.XrTableCell46.Text = "Invoice No. For issuing goods for job work with R.G. 1 entry No. and quantity of g" & _
            "oods"
        Me.XrTableCell46.Weight = 0.13893238769124506
        '
        'XrTableCell47
        '
        Me.XrTableCell47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell47.Name = "XrTableCell47"
        Me.XrTableCell47.Text = "Serial Nos. of invoice"
        Me.XrTableCell47.Weight = 0.13893238769124506
        '
        'XrTableCell48
        '
        Me.XrTableCell48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell48.Name = "XrTableCell48"
        Me.XrTableCell48.Text = "Assessable value"
        Me.XrTableCell48.Weight = 0.13893238769124506
        '
        'XrTableCell49
        '
        Me.XrTableCell49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell49.Name = "XrTableCell49"
        Me.XrTableCell49.Text = "Duty payable"
        Me.XrTableCell49.Weight = 0.13893238769124506
        '
        'XrTableCell50
        '
        Me.XrTableCell50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell50.Name = "XrTableCell50"
        Me.XrTableCell50.Text = "Rate of Duty"
        Me.XrTableCell50.Weight = 0.13893238769124506
        '
        'XrTableCell51
        '
        Me.XrTableCell51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell51.Name = "XrTableCell51"
        Me.XrTableCell51.Text = "Quantity"
        Me.XrTableCell51.Weight = 0.13893238769124506
        '
        'XrTableCell52
        '
        Me.XrTableCell52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell52.Name = "XrTableCell52"
        Me.XrTableCell52.Text = "Chapter Heading no. of the Central Excise Tariff "
        Me.XrTableCell52.Weight = 0.13893238769124506
        '
        'XrTableCell53
        '
        Me.XrTableCell53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell53.Name = "XrTableCell53"
        Me.XrTableCell53.Text = "Assessable Value"
        Me.XrTableCell53.Weight = 0.13893238769124506
        '
        'XrTableCell54
        '
        Me.XrTableCell54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell54.Name = "XrTableCell54"
        Me.XrTableCell54.Text = "Duty Paid "
        Me.XrTableCell54.Weight = 0.13893238769124506
        '
        'XrTableCell55
        '
        Me.XrTableCell55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell55.Name = "XrTableCell55"
        Me.XrTableCell55.Text = "Rate of duty "
        Me.XrTableCell55.Weight = 0.13893238769124506
        '
        'XrTableCell56
        '
        Me.XrTableCell56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell56.Name = "XrTableCell56"
        Me.XrTableCell56.Text = "Quantity "
        Me.XrTableCell56.Weight = 0.13893238769124506
        '
        'XrTable3
        '
        Me.XrTable3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(1266.321!, 24.18752!)
        Me.XrTable3.StylePriority.UseFont = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell29, Me.XrTableCell30, Me.XrTableCell31, Me.XrTableCell32, Me.XrTableCell33, Me.XrTableCell34, Me.XrTableCell35, Me.XrTableCell36, Me.XrTableCell37, Me.XrTableCell38, Me.XrTableCell57, Me.XrTableCell58, Me.XrTableCell59, Me.XrTableCell60, Me.XrTableCell61, Me.XrTableCell62, Me.XrTableCell63, Me.XrTableCell64, Me.XrTableCell66, Me.XrTableCell65, Me.XrTableCell67, Me.XrTableCell68, Me.XrTableCell69, Me.XrTableCell70, Me.XrTableCell73, Me.XrTableCell72, Me.XrTableCell74, Me.XrTableCell71, Me.XrTableCell76, Me.XrTableCell75, Me.XrTableCell79, Me.XrTableCell78, Me.XrTableCell80, Me.XrTableCell77, Me.XrTableCell82, Me.XrTableCell81})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 5.0!
        '
        'XrTableCell29
        '
        resources.ApplyResources(Me.XrTableCell29, "XrTableCell29")
        Me.XrTableCell29.Name = "XrTableCell29"
        Me.XrTableCell29.Weight = 0.138906774839342
        '
        'XrTableCell30
        '
        resources.ApplyResources(Me.XrTableCell30, "XrTableCell30")
        Me.XrTableCell30.Name = "XrTableCell30"
        Me.XrTableCell30.Weight = 0.138906774839342
        '
        'XrTableCell31
        '
        resources.ApplyResources(Me.XrTableCell31, "XrTableCell31")
        Me.XrTableCell31.Name = "XrTableCell31"
        Me.XrTableCell31.Weight = 0.138906774839342
        '
        'XrTableCell32
        '
        resources.ApplyResources(Me.XrTableCell32, "XrTableCell32")
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.Weight = 0.13890677483934199
        '
        'XrTableCell33
        '
        resources.ApplyResources(Me.XrTableCell33, "XrTableCell33")
        Me.XrTableCell33.Name = "XrTableCell33"
        Me.XrTableCell33.Weight = 0.138906774839342
        '
        'XrTableCell34
        '
        resources.ApplyResources(Me.XrTableCell34, "XrTableCell34")
        Me.XrTableCell34.Name = "XrTableCell34"
        Me.XrTableCell34.Weight = 0.138906774839342
        '
        'XrTableCell35
        '
        resources.ApplyResources(Me.XrTableCell35, "XrTableCell35")
        Me.XrTableCell35.Name = "XrTableCell35"
        Me.XrTableCell35.Weight = 0.138906774839342
        '
        'XrTableCell36
        '
        resources.ApplyResources(Me.XrTableCell36, "XrTableCell36")
        Me.XrTableCell36.Name = "XrTableCell36"
        Me.XrTableCell36.Weight = 0.138906774839342
        '
        'XrTableCell37
        '
        resources.ApplyResources(Me.XrTableCell37, "XrTableCell37")
        Me.XrTableCell37.Name = "XrTableCell37"
        Me.XrTableCell37.Weight = 0.138906774839342
        '
        'XrTableCell38
        '
        resources.ApplyResources(Me.XrTableCell38, "XrTableCell38")
        Me.XrTableCell38.Name = "XrTableCell38"
        Me.XrTableCell38.Weight = 0.138906774839342
        '
        'XrTableCell57
        '
        resources.ApplyResources(Me.XrTableCell57, "XrTableCell57")
        Me.XrTableCell57.Name = "XrTableCell57"
        Me.XrTableCell57.Weight = 0.13893238769124506
        '
        'XrTableCell58
        '
        resources.ApplyResources(Me.XrTableCell58, "XrTableCell58")
        Me.XrTableCell58.Name = "XrTableCell58"
        Me.XrTableCell58.Weight = 0.13893238769124506
        '
        'XrTableCell59
        '
        resources.ApplyResources(Me.XrTableCell59, "XrTableCell59")
        Me.XrTableCell59.Name = "XrTableCell59"
        Me.XrTableCell59.Weight = 0.13893238769124506
        '
        'XrTableCell60
        '
        resources.ApplyResources(Me.XrTableCell60, "XrTableCell60")
        Me.XrTableCell60.Name = "XrTableCell60"
        Me.XrTableCell60.Weight = 0.13893238769124506
        '
        'XrTableCell61
        '
        resources.ApplyResources(Me.XrTableCell61, "XrTableCell61")
        Me.XrTableCell61.Name = "XrTableCell61"
        Me.XrTableCell61.Weight = 0.13893238769124506
        '
        'XrTableCell62
        '
        resources.ApplyResources(Me.XrTableCell62, "XrTableCell62")
        Me.XrTableCell62.Name = "XrTableCell62"
        Me.XrTableCell62.Weight = 0.13893238769124506
        '
        'XrTableCell63
        '
        resources.ApplyResources(Me.XrTableCell63, "XrTableCell63")
        Me.XrTableCell63.Name = "XrTableCell63"
        Me.XrTableCell63.Weight = 0.13893238769124506
        '
        'XrTableCell64
        '
        resources.ApplyResources(Me.XrTableCell64, "XrTableCell64")
        Me.XrTableCell64.Name = "XrTableCell64"
        Me.XrTableCell64.Weight = 0.13893238769124506
        '
        'XrTableCell66
        '
        resources.ApplyResources(Me.XrTableCell66, "XrTableCell66")
        Me.XrTableCell66.Name = "XrTableCell66"
        Me.XrTableCell66.Weight = 0.13893238769124506
        '
        'XrTableCell65
        '
        resources.ApplyResources(Me.XrTableCell65, "XrTableCell65")
        Me.XrTableCell65.Name = "XrTableCell65"
        Me.XrTableCell65.Weight = 0.13893238769124506
        '
        'XrTableCell67
        '
        resources.ApplyResources(Me.XrTableCell67, "XrTableCell67")
        Me.XrTableCell67.Name = "XrTableCell67"
        Me.XrTableCell67.Weight = 0.13893238769124506
        '
        'XrTableCell68
        '
        resources.ApplyResources(Me.XrTableCell68, "XrTableCell68")
        Me.XrTableCell68.Name = "XrTableCell68"
        Me.XrTableCell68.Weight = 0.13893238769124506
        '
        'XrTableCell69
        '
        resources.ApplyResources(Me.XrTableCell69, "XrTableCell69")
        Me.XrTableCell69.Name = "XrTableCell69"
        Me.XrTableCell69.Weight = 0.13893238769124506
        '
        'XrTableCell70
        '
        resources.ApplyResources(Me.XrTableCell70, "XrTableCell70")
        Me.XrTableCell70.Name = "XrTableCell70"
        Me.XrTableCell70.Weight = 0.13893238769124506
        '
        'XrTableCell73
        '
        resources.ApplyResources(Me.XrTableCell73, "XrTableCell73")
        Me.XrTableCell73.Name = "XrTableCell73"
        Me.XrTableCell73.Weight = 0.13893238769124506
        '
        'XrTableCell72
        '
        resources.ApplyResources(Me.XrTableCell72, "XrTableCell72")
        Me.XrTableCell72.Name = "XrTableCell72"
        Me.XrTableCell72.Weight = 0.13893238769124506
        '
        'XrTableCell74
        '
        resources.ApplyResources(Me.XrTableCell74, "XrTableCell74")
        Me.XrTableCell74.Name = "XrTableCell74"
        Me.XrTableCell74.Weight = 0.13893238769124506
        '
        'XrTableCell71
        '
        resources.ApplyResources(Me.XrTableCell71, "XrTableCell71")
        Me.XrTableCell71.Name = "XrTableCell71"
        Me.XrTableCell71.Weight = 0.13893238769124506
        '
        'XrTableCell76
        '
        resources.ApplyResources(Me.XrTableCell76, "XrTableCell76")
        Me.XrTableCell76.Name = "XrTableCell76"
        Me.XrTableCell76.Weight = 0.13893238769124506
        '
        'XrTableCell75
        '
        resources.ApplyResources(Me.XrTableCell75, "XrTableCell75")
        Me.XrTableCell75.Name = "XrTableCell75"
        Me.XrTableCell75.Weight = 0.13893238769124506
        '
        'XrTableCell79
        '
        resources.ApplyResources(Me.XrTableCell79, "XrTableCell79")
        Me.XrTableCell79.Name = "XrTableCell79"
        Me.XrTableCell79.Weight = 0.13893238769124506
        '
        'XrTableCell78
        '
        resources.ApplyResources(Me.XrTableCell78, "XrTableCell78")
        Me.XrTableCell78.Name = "XrTableCell78"
        Me.XrTableCell78.Weight = 0.13893238769124506
        '
        'XrTableCell80
        '
        resources.ApplyResources(Me.XrTableCell80, "XrTableCell80")
        Me.XrTableCell80.Name = "XrTableCell80"
        Me.XrTableCell80.Weight = 0.13893238769124506
        '
        'XrTableCell77
        '
        resources.ApplyResources(Me.XrTableCell77, "XrTableCell77")
        Me.XrTableCell77.Name = "XrTableCell77"
        Me.XrTableCell77.Weight = 0.13893238769124506
        '
        'XrTableCell82
        '
        resources.ApplyResources(Me.XrTableCell82, "XrTableCell82")
        Me.XrTableCell82.Name = "XrTableCell82"
        Me.XrTableCell82.Weight = 0.13893238769124506
        '
        'XrTableCell81
        '
        resources.ApplyResources(Me.XrTableCell81, "XrTableCell81")
        Me.XrTableCell81.Name = "XrTableCell81"
        Me.XrTableCell81.Weight = 0.13893238769124506
        '
        'XrLabel5
        '
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.CanShrink = True
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(3.178914!, 50.3629!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Scripts.OnBeforePrint = "XrLabel5_BeforePrint"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(723.9777!, 13.333!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Text"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.CanShrink = True
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(3.178914!, 63.69589!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Scripts.OnBeforePrint = "XrLabel6_BeforePrint"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(723.9777!, 13.33301!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Text"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel8
        '
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.CanShrink = True
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(3.178914!, 90.35919!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Scripts.OnBeforePrint = "XrLabel8_BeforePrint"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(723.9777!, 13.33301!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Text"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel7
        '
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.CanShrink = True
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(3.178914!, 77.02913!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Scripts.OnBeforePrint = "XrLabel7_BeforePrint"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(723.9777!, 13.33301!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Text"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTable5
        '
        Me.XrTable5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrTable5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable5.Name = "XrTable5"
        Me.XrTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow13, Me.XrTableRow14, Me.XrTableRow15, Me.XrTableRow16, Me.XrTableRow17, Me.XrTableRow18, Me.XrTableRow19, Me.XrTableRow20})
        Me.XrTable5.SizeF = New System.Drawing.SizeF(1266.321!, 90.20909!)
        Me.XrTable5.StylePriority.UseFont = False
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell203, Me.XrTableCell204, Me.XrTableCell205, Me.XrTableCell206, Me.XrTableCell207, Me.XrTableCell208, Me.XrTableCell209, Me.XrTableCell210, Me.XrTableCell211, Me.XrTableCell212, Me.XrTableCell213, Me.XrTableCell214, Me.XrTableCell215, Me.XrTableCell216, Me.XrTableCell217})
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Weight = 1.0!
        '
        'XrTableCell203
        '
        resources.ApplyResources(Me.XrTableCell203, "XrTableCell203")
        Me.XrTableCell203.Name = "XrTableCell203"
        Me.XrTableCell203.Weight = 0.18582693734096329
        '
        'XrTableCell204
        '
        resources.ApplyResources(Me.XrTableCell204, "XrTableCell204")
        Me.XrTableCell204.Name = "XrTableCell204"
        Me.XrTableCell204.Weight = 0.18582693734096329
        '
        'XrTableCell205
        '
        resources.ApplyResources(Me.XrTableCell205, "XrTableCell205")
        Me.XrTableCell205.Name = "XrTableCell205"
        Me.XrTableCell205.Weight = 0.18582693734096329
        '
        'XrTableCell206
        '
        resources.ApplyResources(Me.XrTableCell206, "XrTableCell206")
        Me.XrTableCell206.Name = "XrTableCell206"
        Me.XrTableCell206.Weight = 0.18582732310041618
        '
        'XrTableCell207
        '
        resources.ApplyResources(Me.XrTableCell207, "XrTableCell207")
        Me.XrTableCell207.Name = "XrTableCell207"
        Me.XrTableCell207.Weight = 0.18582693734096329
        '
        'XrTableCell208
        '
        resources.ApplyResources(Me.XrTableCell208, "XrTableCell208")
        Me.XrTableCell208.Name = "XrTableCell208"
        Me.XrTableCell208.Weight = 0.18582693734096329
        '
        'XrTableCell209
        '
        resources.ApplyResources(Me.XrTableCell209, "XrTableCell209")
        Me.XrTableCell209.Name = "XrTableCell209"
        Me.XrTableCell209.Weight = 0.18582693734096329
        '
        'XrTableCell210
        '
        resources.ApplyResources(Me.XrTableCell210, "XrTableCell210")
        Me.XrTableCell210.Name = "XrTableCell210"
        Me.XrTableCell210.Weight = 0.18582693734096329
        '
        'XrTableCell211
        '
        resources.ApplyResources(Me.XrTableCell211, "XrTableCell211")
        Me.XrTableCell211.Name = "XrTableCell211"
        Me.XrTableCell211.Weight = 0.18582693734096329
        '
        'XrTableCell212
        '
        resources.ApplyResources(Me.XrTableCell212, "XrTableCell212")
        Me.XrTableCell212.Name = "XrTableCell212"
        Me.XrTableCell212.Weight = 0.18582693734096329
        '
        'XrTableCell213
        '
        resources.ApplyResources(Me.XrTableCell213, "XrTableCell213")
        Me.XrTableCell213.Name = "XrTableCell213"
        Me.XrTableCell213.Weight = 0.18582767028151896
        '
        'XrTableCell214
        '
        resources.ApplyResources(Me.XrTableCell214, "XrTableCell214")
        Me.XrTableCell214.Name = "XrTableCell214"
        Me.XrTableCell214.Weight = 0.18582693734096329
        '
        'XrTableCell215
        '
        resources.ApplyResources(Me.XrTableCell215, "XrTableCell215")
        Me.XrTableCell215.Name = "XrTableCell215"
        Me.XrTableCell215.Weight = 0.18582693734096329
        '
        'XrTableCell216
        '
        resources.ApplyResources(Me.XrTableCell216, "XrTableCell216")
        Me.XrTableCell216.Name = "XrTableCell216"
        Me.XrTableCell216.Weight = 0.18582693734096329
        '
        'XrTableCell217
        '
        resources.ApplyResources(Me.XrTableCell217, "XrTableCell217")
        Me.XrTableCell217.Name = "XrTableCell217"
        Me.XrTableCell217.Weight = 0.1858255808666536
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell218, Me.XrTableCell219, Me.XrTableCell220, Me.XrTableCell221, Me.XrTableCell222, Me.XrTableCell223, Me.XrTableCell224, Me.XrTableCell225, Me.XrTableCell226, Me.XrTableCell227, Me.XrTableCell228, Me.XrTableCell229, Me.XrTableCell230, Me.XrTableCell231, Me.XrTableCell232})
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Weight = 1.0!
        '
        'XrTableCell218
        '
        resources.ApplyResources(Me.XrTableCell218, "XrTableCell218")
        Me.XrTableCell218.Name = "XrTableCell218"
        Me.XrTableCell218.Weight = 0.18582693734096329
        '
        'XrTableCell219
        '
        resources.ApplyResources(Me.XrTableCell219, "XrTableCell219")
        Me.XrTableCell219.Name = "XrTableCell219"
        Me.XrTableCell219.Weight = 0.18582693734096329
        '
        'XrTableCell220
        '
        resources.ApplyResources(Me.XrTableCell220, "XrTableCell220")
        Me.XrTableCell220.Name = "XrTableCell220"
        Me.XrTableCell220.Weight = 0.18582693734096329
        '
        'XrTableCell221
        '
        resources.ApplyResources(Me.XrTableCell221, "XrTableCell221")
        Me.XrTableCell221.Name = "XrTableCell221"
        Me.XrTableCell221.Weight = 0.18582732310041618
        '
        'XrTableCell222
        '
        resources.ApplyResources(Me.XrTableCell222, "XrTableCell222")
        Me.XrTableCell222.Name = "XrTableCell222"
        Me.XrTableCell222.Weight = 0.18582693734096329
        '
        'XrTableCell223
        '
        resources.ApplyResources(Me.XrTableCell223, "XrTableCell223")
        Me.XrTableCell223.Name = "XrTableCell223"
        Me.XrTableCell223.Weight = 0.18582693734096329
        '
        'XrTableCell224
        '
        resources.ApplyResources(Me.XrTableCell224, "XrTableCell224")
        Me.XrTableCell224.Name = "XrTableCell224"
        Me.XrTableCell224.Weight = 0.18582693734096329
        '
        'XrTableCell225
        '
        resources.ApplyResources(Me.XrTableCell225, "XrTableCell225")
        Me.XrTableCell225.Name = "XrTableCell225"
        Me.XrTableCell225.Weight = 0.18582693734096329
        '
        'XrTableCell226
        '
        resources.ApplyResources(Me.XrTableCell226, "XrTableCell226")
        Me.XrTableCell226.Name = "XrTableCell226"
        Me.XrTableCell226.Weight = 0.18582693734096329
        '
        'XrTableCell227
        '
        resources.ApplyResources(Me.XrTableCell227, "XrTableCell227")
        Me.XrTableCell227.Name = "XrTableCell227"
        Me.XrTableCell227.Weight = 0.18582693734096329
        '
        'XrTableCell228
        '
        resources.ApplyResources(Me.XrTableCell228, "XrTableCell228")
        Me.XrTableCell228.Name = "XrTableCell228"
        Me.XrTableCell228.Weight = 0.18582767028151896
        '
        'XrTableCell229
        '
        resources.ApplyResources(Me.XrTableCell229, "XrTableCell229")
        Me.XrTableCell229.Name = "XrTableCell229"
        Me.XrTableCell229.Weight = 0.18582693734096329
        '
        'XrTableCell230
        '
        resources.ApplyResources(Me.XrTableCell230, "XrTableCell230")
        Me.XrTableCell230.Name = "XrTableCell230"
        Me.XrTableCell230.Weight = 0.18582693734096329
        '
        'XrTableCell231
        '
        resources.ApplyResources(Me.XrTableCell231, "XrTableCell231")
        Me.XrTableCell231.Name = "XrTableCell231"
        Me.XrTableCell231.Weight = 0.18582693734096329
        '
        'XrTableCell232
        '
        resources.ApplyResources(Me.XrTableCell232, "XrTableCell232")
        Me.XrTableCell232.Name = "XrTableCell232"
        Me.XrTableCell232.Weight = 0.1858255808666536
        '
        'XrTableRow15
        '
        Me.XrTableRow15.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell233, Me.XrTableCell234, Me.XrTableCell235, Me.XrTableCell236, Me.XrTableCell237, Me.XrTableCell238, Me.XrTableCell239, Me.XrTableCell240, Me.XrTableCell241, Me.XrTableCell242, Me.XrTableCell243, Me.XrTableCell244, Me.XrTableCell245, Me.XrTableCell246, Me.XrTableCell247})
        Me.XrTableRow15.Name = "XrTableRow15"
        Me.XrTableRow15.Weight = 1.0!
        '
        'XrTableCell233
        '
        resources.ApplyResources(Me.XrTableCell233, "XrTableCell233")
        Me.XrTableCell233.Name = "XrTableCell233"
        Me.XrTableCell233.Weight = 0.18582693734096329
        '
        'XrTableCell234
        '
        resources.ApplyResources(Me.XrTableCell234, "XrTableCell234")
        Me.XrTableCell234.Name = "XrTableCell234"
        Me.XrTableCell234.Weight = 0.18582693734096329
        '
        'XrTableCell235
        '
        resources.ApplyResources(Me.XrTableCell235, "XrTableCell235")
        Me.XrTableCell235.Name = "XrTableCell235"
        Me.XrTableCell235.Weight = 0.18582693734096329
        '
        'XrTableCell236
        '
        resources.ApplyResources(Me.XrTableCell236, "XrTableCell236")
        Me.XrTableCell236.Name = "XrTableCell236"
        Me.XrTableCell236.Weight = 0.18582732310041618
        '
        'XrTableCell237
        '
        resources.ApplyResources(Me.XrTableCell237, "XrTableCell237")
        Me.XrTableCell237.Name = "XrTableCell237"
        Me.XrTableCell237.Weight = 0.18582693734096329
        '
        'XrTableCell238
        '
        resources.ApplyResources(Me.XrTableCell238, "XrTableCell238")
        Me.XrTableCell238.Name = "XrTableCell238"
        Me.XrTableCell238.Weight = 0.18582693734096329
        '
        'XrTableCell239
        '
        resources.ApplyResources(Me.XrTableCell239, "XrTableCell239")
        Me.XrTableCell239.Name = "XrTableCell239"
        Me.XrTableCell239.Weight = 0.18582693734096329
        '
        'XrTableCell240
        '
        resources.ApplyResources(Me.XrTableCell240, "XrTableCell240")
        Me.XrTableCell240.Name = "XrTableCell240"
        Me.XrTableCell240.Weight = 0.18582693734096329
        '
        'XrTableCell241
        '
        resources.ApplyResources(Me.XrTableCell241, "XrTableCell241")
        Me.XrTableCell241.Name = "XrTableCell241"
        Me.XrTableCell241.Weight = 0.18582693734096329
        '
        'XrTableCell242
        '
        resources.ApplyResources(Me.XrTableCell242, "XrTableCell242")
        Me.XrTableCell242.Name = "XrTableCell242"
        Me.XrTableCell242.Weight = 0.18582693734096329
        '
        'XrTableCell243
        '
        resources.ApplyResources(Me.XrTableCell243, "XrTableCell243")
        Me.XrTableCell243.Name = "XrTableCell243"
        Me.XrTableCell243.Weight = 0.18582767028151896
        '
        'XrTableCell244
        '
        resources.ApplyResources(Me.XrTableCell244, "XrTableCell244")
        Me.XrTableCell244.Name = "XrTableCell244"
        Me.XrTableCell244.Weight = 0.18582693734096329
        '
        'XrTableCell245
        '
        resources.ApplyResources(Me.XrTableCell245, "XrTableCell245")
        Me.XrTableCell245.Name = "XrTableCell245"
        Me.XrTableCell245.Weight = 0.18582693734096329
        '
        'XrTableCell246
        '
        resources.ApplyResources(Me.XrTableCell246, "XrTableCell246")
        Me.XrTableCell246.Name = "XrTableCell246"
        Me.XrTableCell246.Weight = 0.18582693734096329
        '
        'XrTableCell247
        '
        resources.ApplyResources(Me.XrTableCell247, "XrTableCell247")
        Me.XrTableCell247.Name = "XrTableCell247"
        Me.XrTableCell247.Weight = 0.1858255808666536
        '
        'XrTableRow16
        '
        Me.XrTableRow16.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell248, Me.XrTableCell249, Me.XrTableCell250, Me.XrTableCell251, Me.XrTableCell252, Me.XrTableCell253, Me.XrTableCell254, Me.XrTableCell255, Me.XrTableCell256, Me.XrTableCell257, Me.XrTableCell258, Me.XrTableCell259, Me.XrTableCell260, Me.XrTableCell261, Me.XrTableCell262})
        Me.XrTableRow16.Name = "XrTableRow16"
        Me.XrTableRow16.Weight = 1.0!
        '
        'XrTableCell248
        '
        resources.ApplyResources(Me.XrTableCell248, "XrTableCell248")
        Me.XrTableCell248.Name = "XrTableCell248"
        Me.XrTableCell248.Weight = 0.18582693734096329
        '
        'XrTableCell249
        '
        resources.ApplyResources(Me.XrTableCell249, "XrTableCell249")
        Me.XrTableCell249.Name = "XrTableCell249"
        Me.XrTableCell249.Weight = 0.18582693734096329
        '
        'XrTableCell250
        '
        resources.ApplyResources(Me.XrTableCell250, "XrTableCell250")
        Me.XrTableCell250.Name = "XrTableCell250"
        Me.XrTableCell250.Weight = 0.18582693734096329
        '
        'XrTableCell251
        '
        resources.ApplyResources(Me.XrTableCell251, "XrTableCell251")
        Me.XrTableCell251.Name = "XrTableCell251"
        Me.XrTableCell251.Weight = 0.18582732310041618
        '
        'XrTableCell252
        '
        resources.ApplyResources(Me.XrTableCell252, "XrTableCell252")
        Me.XrTableCell252.Name = "XrTableCell252"
        Me.XrTableCell252.Weight = 0.18582693734096329
        '
        'XrTableCell253
        '
        resources.ApplyResources(Me.XrTableCell253, "XrTableCell253")
        Me.XrTableCell253.Name = "XrTableCell253"
        Me.XrTableCell253.Weight = 0.18582693734096329
        '
        'XrTableCell254
        '
        resources.ApplyResources(Me.XrTableCell254, "XrTableCell254")
        Me.XrTableCell254.Name = "XrTableCell254"
        Me.XrTableCell254.Weight = 0.18582693734096329
        '
        'XrTableCell255
        '
        resources.ApplyResources(Me.XrTableCell255, "XrTableCell255")
        Me.XrTableCell255.Name = "XrTableCell255"
        Me.XrTableCell255.Weight = 0.18582693734096329
        '
        'XrTableCell256
        '
        resources.ApplyResources(Me.XrTableCell256, "XrTableCell256")
        Me.XrTableCell256.Name = "XrTableCell256"
        Me.XrTableCell256.Weight = 0.18582693734096329
        '
        'XrTableCell257
        '
        resources.ApplyResources(Me.XrTableCell257, "XrTableCell257")
        Me.XrTableCell257.Name = "XrTableCell257"
        Me.XrTableCell257.Weight = 0.18582693734096329
        '
        'XrTableCell258
        '
        resources.ApplyResources(Me.XrTableCell258, "XrTableCell258")
        Me.XrTableCell258.Name = "XrTableCell258"
        Me.XrTableCell258.Weight = 0.18582767028151896
        '
        'XrTableCell259
        '
        resources.ApplyResources(Me.XrTableCell259, "XrTableCell259")
        Me.XrTableCell259.Name = "XrTableCell259"
        Me.XrTableCell259.Weight = 0.18582693734096329
        '
        'XrTableCell260
        '
        resources.ApplyResources(Me.XrTableCell260, "XrTableCell260")
        Me.XrTableCell260.Name = "XrTableCell260"
        Me.XrTableCell260.Weight = 0.18582693734096329
        '
        'XrTableCell261
        '
        resources.ApplyResources(Me.XrTableCell261, "XrTableCell261")
        Me.XrTableCell261.Name = "XrTableCell261"
        Me.XrTableCell261.Weight = 0.18582693734096329
        '
        'XrTableCell262
        '
        resources.ApplyResources(Me.XrTableCell262, "XrTableCell262")
        Me.XrTableCell262.Name = "XrTableCell262"
        Me.XrTableCell262.Weight = 0.1858255808666536
        '
        'XrTableRow17
        '
        Me.XrTableRow17.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell263, Me.XrTableCell264, Me.XrTableCell265, Me.XrTableCell266, Me.XrTableCell267, Me.XrTableCell268, Me.XrTableCell269, Me.XrTableCell270, Me.XrTableCell271, Me.XrTableCell272, Me.XrTableCell273, Me.XrTableCell274, Me.XrTableCell275, Me.XrTableCell276, Me.XrTableCell277})
        Me.XrTableRow17.Name = "XrTableRow17"
        Me.XrTableRow17.Weight = 1.0!
        '
        'XrTableCell263
        '
        resources.ApplyResources(Me.XrTableCell263, "XrTableCell263")
        Me.XrTableCell263.Name = "XrTableCell263"
        Me.XrTableCell263.Weight = 0.18582693734096329
        '
        'XrTableCell264
        '
        resources.ApplyResources(Me.XrTableCell264, "XrTableCell264")
        Me.XrTableCell264.Name = "XrTableCell264"
        Me.XrTableCell264.Weight = 0.18582693734096329
        '
        'XrTableCell265
        '
        resources.ApplyResources(Me.XrTableCell265, "XrTableCell265")
        Me.XrTableCell265.Name = "XrTableCell265"
        Me.XrTableCell265.Weight = 0.18582693734096329
        '
        'XrTableCell266
        '
        resources.ApplyResources(Me.XrTableCell266, "XrTableCell266")
        Me.XrTableCell266.Name = "XrTableCell266"
        Me.XrTableCell266.Weight = 0.18582732310041618
        '
        'XrTableCell267
        '
        resources.ApplyResources(Me.XrTableCell267, "XrTableCell267")
        Me.XrTableCell267.Name = "XrTableCell267"
        Me.XrTableCell267.Weight = 0.18582693734096329
        '
        'XrTableCell268
        '
        resources.ApplyResources(Me.XrTableCell268, "XrTableCell268")
        Me.XrTableCell268.Name = "XrTableCell268"
        Me.XrTableCell268.Weight = 0.18582693734096329
        '
        'XrTableCell269
        '
        resources.ApplyResources(Me.XrTableCell269, "XrTableCell269")
        Me.XrTableCell269.Name = "XrTableCell269"
        Me.XrTableCell269.Weight = 0.18582693734096329
        '
        'XrTableCell270
        '
        resources.ApplyResources(Me.XrTableCell270, "XrTableCell270")
        Me.XrTableCell270.Name = "XrTableCell270"
        Me.XrTableCell270.Weight = 0.18582693734096329
        '
        'XrTableCell271
        '
        resources.ApplyResources(Me.XrTableCell271, "XrTableCell271")
        Me.XrTableCell271.Name = "XrTableCell271"
        Me.XrTableCell271.Weight = 0.18582693734096329
        '
        'XrTableCell272
        '
        resources.ApplyResources(Me.XrTableCell272, "XrTableCell272")
        Me.XrTableCell272.Name = "XrTableCell272"
        Me.XrTableCell272.Weight = 0.18582693734096329
        '
        'XrTableCell273
        '
        resources.ApplyResources(Me.XrTableCell273, "XrTableCell273")
        Me.XrTableCell273.Name = "XrTableCell273"
        Me.XrTableCell273.Weight = 0.18582767028151896
        '
        'XrTableCell274
        '
        resources.ApplyResources(Me.XrTableCell274, "XrTableCell274")
        Me.XrTableCell274.Name = "XrTableCell274"
        Me.XrTableCell274.Weight = 0.18582693734096329
        '
        'XrTableCell275
        '
        resources.ApplyResources(Me.XrTableCell275, "XrTableCell275")
        Me.XrTableCell275.Name = "XrTableCell275"
        Me.XrTableCell275.Weight = 0.18582693734096329
        '
        'XrTableCell276
        '
        resources.ApplyResources(Me.XrTableCell276, "XrTableCell276")
        Me.XrTableCell276.Name = "XrTableCell276"
        Me.XrTableCell276.Weight = 0.18582693734096329
        '
        'XrTableCell277
        '
        resources.ApplyResources(Me.XrTableCell277, "XrTableCell277")
        Me.XrTableCell277.Name = "XrTableCell277"
        Me.XrTableCell277.Weight = 0.1858255808666536
        '
        'XrTableRow18
        '
        Me.XrTableRow18.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell278, Me.XrTableCell279, Me.XrTableCell280, Me.XrTableCell281, Me.XrTableCell282, Me.XrTableCell283, Me.XrTableCell284, Me.XrTableCell285, Me.XrTableCell286, Me.XrTableCell287, Me.XrTableCell288, Me.XrTableCell289, Me.XrTableCell290, Me.XrTableCell291, Me.XrTableCell292})
        Me.XrTableRow18.Name = "XrTableRow18"
        Me.XrTableRow18.Weight = 1.0!
        '
        'XrTableCell278
        '
        resources.ApplyResources(Me.XrTableCell278, "XrTableCell278")
        Me.XrTableCell278.Name = "XrTableCell278"
        Me.XrTableCell278.Weight = 0.18582693734096329
        '
        'XrTableCell279
        '
        resources.ApplyResources(Me.XrTableCell279, "XrTableCell279")
        Me.XrTableCell279.Name = "XrTableCell279"
        Me.XrTableCell279.Weight = 0.18582693734096329
        '
        'XrTableCell280
        '
        resources.ApplyResources(Me.XrTableCell280, "XrTableCell280")
        Me.XrTableCell280.Name = "XrTableCell280"
        Me.XrTableCell280.Weight = 0.18582693734096329
        '
        'XrTableCell281
        '
        resources.ApplyResources(Me.XrTableCell281, "XrTableCell281")
        Me.XrTableCell281.Name = "XrTableCell281"
        Me.XrTableCell281.Weight = 0.18582732310041618
        '
        'XrTableCell282
        '
        resources.ApplyResources(Me.XrTableCell282, "XrTableCell282")
        Me.XrTableCell282.Name = "XrTableCell282"
        Me.XrTableCell282.Weight = 0.18582693734096329
        '
        'XrTableCell283
        '
        resources.ApplyResources(Me.XrTableCell283, "XrTableCell283")
        Me.XrTableCell283.Name = "XrTableCell283"
        Me.XrTableCell283.Weight = 0.18582693734096329
        '
        'XrTableCell284
        '
        resources.ApplyResources(Me.XrTableCell284, "XrTableCell284")
        Me.XrTableCell284.Name = "XrTableCell284"
        Me.XrTableCell284.Weight = 0.18582693734096329
        '
        'XrTableCell285
        '
        resources.ApplyResources(Me.XrTableCell285, "XrTableCell285")
        Me.XrTableCell285.Name = "XrTableCell285"
        Me.XrTableCell285.Weight = 0.18582693734096329
        '
        'XrTableCell286
        '
        resources.ApplyResources(Me.XrTableCell286, "XrTableCell286")
        Me.XrTableCell286.Name = "XrTableCell286"
        Me.XrTableCell286.Weight = 0.18582693734096329
        '
        'XrTableCell287
        '
        resources.ApplyResources(Me.XrTableCell287, "XrTableCell287")
        Me.XrTableCell287.Name = "XrTableCell287"
        Me.XrTableCell287.Weight = 0.18582693734096329
        '
        'XrTableCell288
        '
        resources.ApplyResources(Me.XrTableCell288, "XrTableCell288")
        Me.XrTableCell288.Name = "XrTableCell288"
        Me.XrTableCell288.Weight = 0.18582767028151896
        '
        'XrTableCell289
        '
        resources.ApplyResources(Me.XrTableCell289, "XrTableCell289")
        Me.XrTableCell289.Name = "XrTableCell289"
        Me.XrTableCell289.Weight = 0.18582693734096329
        '
        'XrTableCell290
        '
        resources.ApplyResources(Me.XrTableCell290, "XrTableCell290")
        Me.XrTableCell290.Name = "XrTableCell290"
        Me.XrTableCell290.Weight = 0.18582693734096329
        '
        'XrTableCell291
        '
        resources.ApplyResources(Me.XrTableCell291, "XrTableCell291")
        Me.XrTableCell291.Name = "XrTableCell291"
        Me.XrTableCell291.Weight = 0.18582693734096329
        '
        'XrTableCell292
        '
        resources.ApplyResources(Me.XrTableCell292, "XrTableCell292")
        Me.XrTableCell292.Name = "XrTableCell292"
        Me.XrTableCell292.Weight = 0.1858255808666536
        '
        'XrTableRow19
        '
        Me.XrTableRow19.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell293, Me.XrTableCell294, Me.XrTableCell295, Me.XrTableCell296, Me.XrTableCell297, Me.XrTableCell298, Me.XrTableCell299, Me.XrTableCell300, Me.XrTableCell301, Me.XrTableCell302, Me.XrTableCell303, Me.XrTableCell304, Me.XrTableCell305, Me.XrTableCell306, Me.XrTableCell307})
        Me.XrTableRow19.Name = "XrTableRow19"
        Me.XrTableRow19.Weight = 1.0!
        '
        'XrTableCell293
        '
        resources.ApplyResources(Me.XrTableCell293, "XrTableCell293")
        Me.XrTableCell293.Name = "XrTableCell293"
        Me.XrTableCell293.Weight = 0.18582693734096329
        '
        'XrTableCell294
        '
        resources.ApplyResources(Me.XrTableCell294, "XrTableCell294")
        Me.XrTableCell294.Name = "XrTableCell294"
        Me.XrTableCell294.Weight = 0.18582693734096329
        '
        'XrTableCell295
        '
        resources.ApplyResources(Me.XrTableCell295, "XrTableCell295")
        Me.XrTableCell295.Name = "XrTableCell295"
        Me.XrTableCell295.Weight = 0.18582693734096329
        '
        'XrTableCell296
        '
        resources.ApplyResources(Me.XrTableCell296, "XrTableCell296")
        Me.XrTableCell296.Name = "XrTableCell296"
        Me.XrTableCell296.Weight = 0.18582732310041618
        '
        'XrTableCell297
        '
        resources.ApplyResources(Me.XrTableCell297, "XrTableCell297")
        Me.XrTableCell297.Name = "XrTableCell297"
        Me.XrTableCell297.Weight = 0.18582693734096329
        '
        'XrTableCell298
        '
        resources.ApplyResources(Me.XrTableCell298, "XrTableCell298")
        Me.XrTableCell298.Name = "XrTableCell298"
        Me.XrTableCell298.Weight = 0.18582693734096329
        '
        'XrTableCell299
        '
        resources.ApplyResources(Me.XrTableCell299, "XrTableCell299")
        Me.XrTableCell299.Name = "XrTableCell299"
        Me.XrTableCell299.Weight = 0.18582693734096329
        '
        'XrTableCell300
        '
        resources.ApplyResources(Me.XrTableCell300, "XrTableCell300")
        Me.XrTableCell300.Name = "XrTableCell300"
        Me.XrTableCell300.Weight = 0.18582693734096329
        '
        'XrTableCell301
        '
        resources.ApplyResources(Me.XrTableCell301, "XrTableCell301")
        Me.XrTableCell301.Name = "XrTableCell301"
        Me.XrTableCell301.Weight = 0.18582693734096329
        '
        'XrTableCell302
        '
        resources.ApplyResources(Me.XrTableCell302, "XrTableCell302")
        Me.XrTableCell302.Name = "XrTableCell302"
        Me.XrTableCell302.Weight = 0.18582693734096329
        '
        'XrTableCell303
        '
        resources.ApplyResources(Me.XrTableCell303, "XrTableCell303")
        Me.XrTableCell303.Name = "XrTableCell303"
        Me.XrTableCell303.Weight = 0.18582767028151896
        '
        'XrTableCell304
        '
        resources.ApplyResources(Me.XrTableCell304, "XrTableCell304")
        Me.XrTableCell304.Name = "XrTableCell304"
        Me.XrTableCell304.Weight = 0.18582693734096329
        '
        'XrTableCell305
        '
        resources.ApplyResources(Me.XrTableCell305, "XrTableCell305")
        Me.XrTableCell305.Name = "XrTableCell305"
        Me.XrTableCell305.Weight = 0.18582693734096329
        '
        'XrTableCell306
        '
        resources.ApplyResources(Me.XrTableCell306, "XrTableCell306")
        Me.XrTableCell306.Name = "XrTableCell306"
        Me.XrTableCell306.Weight = 0.18582693734096329
        '
        'XrTableCell307
        '
        resources.ApplyResources(Me.XrTableCell307, "XrTableCell307")
        Me.XrTableCell307.Name = "XrTableCell307"
        Me.XrTableCell307.Weight = 0.1858255808666536
        '
        'XrTableRow20
        '
        Me.XrTableRow20.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell308, Me.XrTableCell309, Me.XrTableCell310, Me.XrTableCell311, Me.XrTableCell312, Me.XrTableCell313, Me.XrTableCell314, Me.XrTableCell315, Me.XrTableCell316, Me.XrTableCell317, Me.XrTableCell318, Me.XrTableCell319, Me.XrTableCell320, Me.XrTableCell321, Me.XrTableCell322})
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.Weight = 1.0!
        '
        'XrTableCell308
        '
        resources.ApplyResources(Me.XrTableCell308, "XrTableCell308")
        Me.XrTableCell308.Name = "XrTableCell308"
        Me.XrTableCell308.Weight = 0.18582693734096329
        '
        'XrTableCell309
        '
        resources.ApplyResources(Me.XrTableCell309, "XrTableCell309")
        Me.XrTableCell309.Name = "XrTableCell309"
        Me.XrTableCell309.Weight = 0.18582693734096329
        '
        'XrTableCell310
        '
        resources.ApplyResources(Me.XrTableCell310, "XrTableCell310")
        Me.XrTableCell310.Name = "XrTableCell310"
        Me.XrTableCell310.Weight = 0.18582693734096329
        '
        'XrTableCell311
        '
        resources.ApplyResources(Me.XrTableCell311, "XrTableCell311")
        Me.XrTableCell311.Name = "XrTableCell311"
        Me.XrTableCell311.Weight = 0.18582732310041618
        '
        'XrTableCell312
        '
        resources.ApplyResources(Me.XrTableCell312, "XrTableCell312")
        Me.XrTableCell312.Name = "XrTableCell312"
        Me.XrTableCell312.Weight = 0.18582693734096329
        '
        'XrTableCell313
        '
        resources.ApplyResources(Me.XrTableCell313, "XrTableCell313")
        Me.XrTableCell313.Name = "XrTableCell313"
        Me.XrTableCell313.Weight = 0.18582693734096329
        '
        'XrTableCell314
        '
        resources.ApplyResources(Me.XrTableCell314, "XrTableCell314")
        Me.XrTableCell314.Name = "XrTableCell314"
        Me.XrTableCell314.Weight = 0.18582693734096329
        '
        'XrTableCell315
        '
        resources.ApplyResources(Me.XrTableCell315, "XrTableCell315")
        Me.XrTableCell315.Name = "XrTableCell315"
        Me.XrTableCell315.Weight = 0.18582693734096329
        '
        'XrTableCell316
        '
        resources.ApplyResources(Me.XrTableCell316, "XrTableCell316")
        Me.XrTableCell316.Name = "XrTableCell316"
        Me.XrTableCell316.Weight = 0.18582693734096329
        '
        'XrTableCell317
        '
        resources.ApplyResources(Me.XrTableCell317, "XrTableCell317")
        Me.XrTableCell317.Name = "XrTableCell317"
        Me.XrTableCell317.Weight = 0.18582693734096329
        '
        'XrTableCell318
        '
        resources.ApplyResources(Me.XrTableCell318, "XrTableCell318")
        Me.XrTableCell318.Name = "XrTableCell318"
        Me.XrTableCell318.Weight = 0.18582767028151896
        '
        'XrTableCell319
        '
        resources.ApplyResources(Me.XrTableCell319, "XrTableCell319")
        Me.XrTableCell319.Name = "XrTableCell319"
        Me.XrTableCell319.Weight = 0.18582693734096329
        '
        'XrTableCell320
        '
        resources.ApplyResources(Me.XrTableCell320, "XrTableCell320")
        Me.XrTableCell320.Name = "XrTableCell320"
        Me.XrTableCell320.Weight = 0.18582693734096329
        '
        'XrTableCell321
        '
        resources.ApplyResources(Me.XrTableCell321, "XrTableCell321")
        Me.XrTableCell321.Name = "XrTableCell321"
        Me.XrTableCell321.Weight = 0.18582693734096329
        '
        'XrTableCell322
        '
        resources.ApplyResources(Me.XrTableCell322, "XrTableCell322")
        Me.XrTableCell322.Name = "XrTableCell322"
        Me.XrTableCell322.Weight = 0.1858255808666536
        '
        'XrLabel9
        '
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(324.7149!, 9.535863!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(577.8442!, 16.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "RULE-9 Triplicate Form"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(1272.674!, 0.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(211.6667!, 29.16667!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomRight
        '
        'CenvatRule7Input
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.ReportHeader, Me.DetailReport, Me.ReportFooter})
        Me.CanPublish = True
        Me.Margins = New System.Drawing.Printing.Margins(70, 38, 21, 47)
        Me.Name = "CenvatRule7Input"
        Me.PageHeight = 850
        Me.PageWidth = 1250
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportTitle, Me.FieldBold, Me.Field, Me.Field8, Me.Field8Bold})
        Me.Version = "8.1"
        Me.Scripts.OnBeforePrint = "CenvatRule7Input_BeforePrint"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTitle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FieldBold As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Field As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Field8 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Field8Bold As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents XrLblToDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblFromDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell51 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell55 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell57 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell58 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell59 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell61 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell62 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell63 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell64 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell66 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell65 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell67 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell68 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell69 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell70 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell73 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell72 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell74 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell71 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell76 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell75 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell79 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell78 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell80 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell77 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell82 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell81 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell203 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell204 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell205 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell206 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell207 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell208 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell209 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell210 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell211 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell212 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell213 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell214 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell215 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell216 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell217 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell218 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell219 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell220 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell221 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell222 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell223 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell224 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell225 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell226 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell227 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell228 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell229 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell230 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell231 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell232 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell233 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell234 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell235 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell236 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell237 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell238 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell239 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell240 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell241 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell242 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell243 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell244 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell245 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell246 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell247 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow16 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell248 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell249 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell250 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell251 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell252 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell253 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell254 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell255 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell256 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell257 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell258 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell259 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell260 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell261 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell262 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell263 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell264 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell265 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell266 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell267 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell268 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell269 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell270 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell271 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell272 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell273 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell274 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell275 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell276 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell277 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow18 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell278 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell279 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell280 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell281 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell282 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell283 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell284 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell285 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell286 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell287 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell288 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell289 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell290 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell291 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell292 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell293 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell294 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell295 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell296 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell297 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell298 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell299 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell300 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell301 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell302 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell303 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell304 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell305 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell306 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell307 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell308 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell309 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell310 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell311 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell312 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell313 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell314 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell315 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell316 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell317 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell318 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell319 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell320 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell321 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell322 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
End Class
