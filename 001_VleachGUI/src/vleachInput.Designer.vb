Partial Class VleachInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents editTitle As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid5 As System.Windows.Forms.DataGrid
    Friend WithEvents lblNoPoly As System.Windows.Forms.Label
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGrid
    Friend WithEvents lblTimeStep As System.Windows.Forms.Label
    Friend WithEvents lblSimTime As System.Windows.Forms.Label
    Friend WithEvents lblOutTimeInt As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents editNoPoly As System.Windows.Forms.TextBox
    Friend WithEvents editTimeStep As System.Windows.Forms.TextBox
    Friend WithEvents editSimTime As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents editOutTimeInt As System.Windows.Forms.TextBox
    Friend WithEvents lblProfTimeInt As System.Windows.Forms.Label
    Friend WithEvents editProfTimeInt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents editOCDCoeff As System.Windows.Forms.TextBox
    Friend WithEvents editHLConst As System.Windows.Forms.TextBox
    Friend WithEvents editWaterSolubility As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGrid
    Friend WithEvents editFairDiffCoef As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btnCurDir As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnRunModel As System.Windows.Forms.Button
    Friend WithEvents btnIMPfile As System.Windows.Forms.Button
    Friend WithEvents btnCopyInput As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnViewOutFile As System.Windows.Forms.Button
    Friend WithEvents LabDesc As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabDescAnalyte As System.Windows.Forms.Label
    Friend WithEvents editChemicalName As System.Windows.Forms.TextBox
    Friend WithEvents editRefOCDC As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents editRefHLC As System.Windows.Forms.TextBox
    Friend WithEvents editRefFADC As System.Windows.Forms.TextBox
    Friend WithEvents editRefWS As System.Windows.Forms.TextBox
    Friend WithEvents XmlSchemaInit1 As XMLSchemaInit
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabNoPoly As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanChem1 As System.Windows.Forms.Panel
    Friend WithEvents PanChem As System.Windows.Forms.Panel
    Friend WithEvents LabChemical As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblOCDCoeff As System.Windows.Forms.Label
    Friend WithEvents lblFairDiffCoef As System.Windows.Forms.Label
    Friend WithEvents lblWaterSolubility As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblHLConst As System.Windows.Forms.Label
    Friend WithEvents PanREFOutside As System.Windows.Forms.Panel
    Friend WithEvents PanREFInside1 As System.Windows.Forms.Panel
    Friend WithEvents PanREFInside2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents panTIME As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents XmlSchema_refData1 As XMLSchema_refData

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VleachInput))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblNoPoly = New System.Windows.Forms.Label()
        Me.lblTimeStep = New System.Windows.Forms.Label()
        Me.lblSimTime = New System.Windows.Forms.Label()
        Me.lblOutTimeInt = New System.Windows.Forms.Label()
        Me.editTitle = New System.Windows.Forms.TextBox()
        Me.XmlSchemaInit1 = New VleachGUI.XMLSchemaInit()
        Me.editNoPoly = New System.Windows.Forms.TextBox()
        Me.editTimeStep = New System.Windows.Forms.TextBox()
        Me.editSimTime = New System.Windows.Forms.TextBox()
        Me.editOutTimeInt = New System.Windows.Forms.TextBox()
        Me.lblProfTimeInt = New System.Windows.Forms.Label()
        Me.lblOCDCoeff = New System.Windows.Forms.Label()
        Me.lblHLConst = New System.Windows.Forms.Label()
        Me.lblWaterSolubility = New System.Windows.Forms.Label()
        Me.lblFairDiffCoef = New System.Windows.Forms.Label()
        Me.editProfTimeInt = New System.Windows.Forms.TextBox()
        Me.editOCDCoeff = New System.Windows.Forms.TextBox()
        Me.editHLConst = New System.Windows.Forms.TextBox()
        Me.editWaterSolubility = New System.Windows.Forms.TextBox()
        Me.editFairDiffCoef = New System.Windows.Forms.TextBox()
        Me.btnIMPfile = New System.Windows.Forms.Button()
        Me.btnRunModel = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnCurDir = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnCopyInput = New System.Windows.Forms.Button()
        Me.btnViewOutFile = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panTIME = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabDesc = New System.Windows.Forms.Label()
        Me.PanChem1 = New System.Windows.Forms.Panel()
        Me.PanChem = New System.Windows.Forms.Panel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.editChemicalName = New System.Windows.Forms.TextBox()
        Me.LabChemical = New System.Windows.Forms.Label()
        Me.LabDescAnalyte = New System.Windows.Forms.Label()
        Me.XmlSchema_refData1 = New VleachGUI.XMLSchema_refData()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PanREFOutside = New System.Windows.Forms.Panel()
        Me.PanREFInside1 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PanREFInside2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.editRefOCDC = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.editRefHLC = New System.Windows.Forms.TextBox()
        Me.editRefFADC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.editRefWS = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabNoPoly = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGrid2 = New System.Windows.Forms.DataGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DataGrid3 = New System.Windows.Forms.DataGrid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DataGrid4 = New System.Windows.Forms.DataGrid()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.DataGrid5 = New System.Windows.Forms.DataGrid()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.XmlSchemaInit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTIME.SuspendLayout()
        Me.PanChem1.SuspendLayout()
        Me.PanChem.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.XmlSchema_refData1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.PanREFOutside.SuspendLayout()
        Me.PanREFInside1.SuspendLayout()
        Me.PanREFInside2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(136, -24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "TextBox1"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(368, 104)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(128, 24)
        Me.btnSave.TabIndex = 9
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Save Parameters"
        Me.btnSave.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitle.Location = New System.Drawing.Point(8, 24)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(40, 20)
        Me.lblTitle.TabIndex = 21
        Me.lblTitle.Text = "Title"
        '
        'lblNoPoly
        '
        Me.lblNoPoly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoPoly.Location = New System.Drawing.Point(232, 8)
        Me.lblNoPoly.Name = "lblNoPoly"
        Me.lblNoPoly.Size = New System.Drawing.Size(120, 16)
        Me.lblNoPoly.TabIndex = 22
        Me.lblNoPoly.Text = "Number of Polygon(s):"
        '
        'lblTimeStep
        '
        Me.lblTimeStep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTimeStep.Location = New System.Drawing.Point(128, 0)
        Me.lblTimeStep.Name = "lblTimeStep"
        Me.lblTimeStep.Size = New System.Drawing.Size(128, 16)
        Me.lblTimeStep.TabIndex = 23
        Me.lblTimeStep.Text = "Time Step"
        Me.lblTimeStep.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSimTime
        '
        Me.lblSimTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSimTime.Name = "lblSimTime"
        Me.lblSimTime.Size = New System.Drawing.Size(128, 16)
        Me.lblSimTime.TabIndex = 24
        Me.lblSimTime.Text = "Simulation Time"
        Me.lblSimTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOutTimeInt
        '
        Me.lblOutTimeInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutTimeInt.Location = New System.Drawing.Point(256, 0)
        Me.lblOutTimeInt.Name = "lblOutTimeInt"
        Me.lblOutTimeInt.Size = New System.Drawing.Size(120, 16)
        Me.lblOutTimeInt.TabIndex = 25
        Me.lblOutTimeInt.Text = "Output Time Interval"
        Me.lblOutTimeInt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editTitle
        '
        Me.editTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editTitle.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.Title"))
        Me.editTitle.Location = New System.Drawing.Point(48, 24)
        Me.editTitle.Name = "editTitle"
        Me.editTitle.Size = New System.Drawing.Size(456, 20)
        Me.editTitle.TabIndex = 0
        Me.editTitle.Text = ""
        '
        'XmlSchemaInit1
        '
        Me.XmlSchemaInit1.DataSetName = "XMLSchemaInit"
        Me.XmlSchemaInit1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchemaInit1.Namespace = "http://tempuri.org/XMLSchemaInit.xsd"
        '
        'editNoPoly
        '
        Me.editNoPoly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editNoPoly.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.NoPoly"))
        Me.editNoPoly.Location = New System.Drawing.Point(64, 48)
        Me.editNoPoly.Name = "editNoPoly"
        Me.editNoPoly.Size = New System.Drawing.Size(56, 20)
        Me.editNoPoly.TabIndex = 27
        Me.editNoPoly.TabStop = False
        Me.editNoPoly.Text = ""
        '
        'editTimeStep
        '
        Me.editTimeStep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editTimeStep.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.TimeStep"))
        Me.editTimeStep.Location = New System.Drawing.Point(128, 16)
        Me.editTimeStep.Name = "editTimeStep"
        Me.editTimeStep.Size = New System.Drawing.Size(128, 20)
        Me.editTimeStep.TabIndex = 1
        Me.editTimeStep.Text = ""
        '
        'editSimTime
        '
        Me.editSimTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editSimTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.SimTime"))
        Me.editSimTime.Location = New System.Drawing.Point(0, 16)
        Me.editSimTime.Name = "editSimTime"
        Me.editSimTime.Size = New System.Drawing.Size(128, 20)
        Me.editSimTime.TabIndex = 0
        Me.editSimTime.Text = ""
        '
        'editOutTimeInt
        '
        Me.editOutTimeInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editOutTimeInt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.OutTimeInt"))
        Me.editOutTimeInt.Location = New System.Drawing.Point(256, 16)
        Me.editOutTimeInt.Name = "editOutTimeInt"
        Me.editOutTimeInt.Size = New System.Drawing.Size(120, 20)
        Me.editOutTimeInt.TabIndex = 2
        Me.editOutTimeInt.Text = ""
        '
        'lblProfTimeInt
        '
        Me.lblProfTimeInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProfTimeInt.Location = New System.Drawing.Point(376, 0)
        Me.lblProfTimeInt.Name = "lblProfTimeInt"
        Me.lblProfTimeInt.Size = New System.Drawing.Size(120, 16)
        Me.lblProfTimeInt.TabIndex = 31
        Me.lblProfTimeInt.Text = "Profile Time Interval"
        Me.lblProfTimeInt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOCDCoeff
        '
        Me.lblOCDCoeff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOCDCoeff.Location = New System.Drawing.Point(0, 40)
        Me.lblOCDCoeff.Name = "lblOCDCoeff"
        Me.lblOCDCoeff.Size = New System.Drawing.Size(128, 32)
        Me.lblOCDCoeff.TabIndex = 32
        Me.lblOCDCoeff.Text = "Organic Carbon Distribution Coefficient"
        Me.lblOCDCoeff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHLConst
        '
        Me.lblHLConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHLConst.Location = New System.Drawing.Point(128, 40)
        Me.lblHLConst.Name = "lblHLConst"
        Me.lblHLConst.Size = New System.Drawing.Size(128, 32)
        Me.lblHLConst.TabIndex = 33
        Me.lblHLConst.Text = "Henry's Law Constant"
        Me.lblHLConst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaterSolubility
        '
        Me.lblWaterSolubility.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaterSolubility.Location = New System.Drawing.Point(256, 40)
        Me.lblWaterSolubility.Name = "lblWaterSolubility"
        Me.lblWaterSolubility.Size = New System.Drawing.Size(120, 32)
        Me.lblWaterSolubility.TabIndex = 34
        Me.lblWaterSolubility.Text = "Water Solubility"
        Me.lblWaterSolubility.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFairDiffCoef
        '
        Me.lblFairDiffCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFairDiffCoef.Location = New System.Drawing.Point(376, 40)
        Me.lblFairDiffCoef.Name = "lblFairDiffCoef"
        Me.lblFairDiffCoef.Size = New System.Drawing.Size(118, 32)
        Me.lblFairDiffCoef.TabIndex = 35
        Me.lblFairDiffCoef.Text = "Free Air Diffusion Coefficient"
        Me.lblFairDiffCoef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editProfTimeInt
        '
        Me.editProfTimeInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editProfTimeInt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.ProfTimeInt"))
        Me.editProfTimeInt.Location = New System.Drawing.Point(376, 16)
        Me.editProfTimeInt.Name = "editProfTimeInt"
        Me.editProfTimeInt.Size = New System.Drawing.Size(120, 20)
        Me.editProfTimeInt.TabIndex = 3
        Me.editProfTimeInt.Text = ""
        '
        'editOCDCoeff
        '
        Me.editOCDCoeff.AcceptsReturn = True
        Me.editOCDCoeff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editOCDCoeff.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.OCDCoeff"))
        Me.editOCDCoeff.Location = New System.Drawing.Point(0, 72)
        Me.editOCDCoeff.Name = "editOCDCoeff"
        Me.editOCDCoeff.Size = New System.Drawing.Size(128, 20)
        Me.editOCDCoeff.TabIndex = 0
        Me.editOCDCoeff.Text = ""
        '
        'editHLConst
        '
        Me.editHLConst.AcceptsReturn = True
        Me.editHLConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editHLConst.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.HLConst"))
        Me.editHLConst.Location = New System.Drawing.Point(128, 72)
        Me.editHLConst.Name = "editHLConst"
        Me.editHLConst.Size = New System.Drawing.Size(128, 20)
        Me.editHLConst.TabIndex = 1
        Me.editHLConst.Text = ""
        '
        'editWaterSolubility
        '
        Me.editWaterSolubility.AcceptsReturn = True
        Me.editWaterSolubility.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editWaterSolubility.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.WaterSolubility"))
        Me.editWaterSolubility.Location = New System.Drawing.Point(256, 72)
        Me.editWaterSolubility.Name = "editWaterSolubility"
        Me.editWaterSolubility.Size = New System.Drawing.Size(120, 20)
        Me.editWaterSolubility.TabIndex = 2
        Me.editWaterSolubility.Text = ""
        '
        'editFairDiffCoef
        '
        Me.editFairDiffCoef.AcceptsReturn = True
        Me.editFairDiffCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editFairDiffCoef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.FairDiffCoef"))
        Me.editFairDiffCoef.Location = New System.Drawing.Point(376, 72)
        Me.editFairDiffCoef.Name = "editFairDiffCoef"
        Me.editFairDiffCoef.Size = New System.Drawing.Size(118, 20)
        Me.editFairDiffCoef.TabIndex = 3
        Me.editFairDiffCoef.Text = ""
        '
        'btnIMPfile
        '
        Me.btnIMPfile.Location = New System.Drawing.Point(520, 0)
        Me.btnIMPfile.Name = "btnIMPfile"
        Me.btnIMPfile.Size = New System.Drawing.Size(24, 24)
        Me.btnIMPfile.TabIndex = 41
        Me.btnIMPfile.TabStop = False
        Me.btnIMPfile.Text = "Create Inp File"
        Me.btnIMPfile.Visible = False
        '
        'btnRunModel
        '
        Me.btnRunModel.Location = New System.Drawing.Point(368, 48)
        Me.btnRunModel.Name = "btnRunModel"
        Me.btnRunModel.Size = New System.Drawing.Size(128, 24)
        Me.btnRunModel.TabIndex = 44
        Me.btnRunModel.TabStop = False
        Me.btnRunModel.Text = "Run Model"
        Me.btnRunModel.Visible = False
        '
        'btnCurDir
        '
        Me.btnCurDir.Location = New System.Drawing.Point(520, 48)
        Me.btnCurDir.Name = "btnCurDir"
        Me.btnCurDir.Size = New System.Drawing.Size(24, 24)
        Me.btnCurDir.TabIndex = 46
        Me.btnCurDir.TabStop = False
        Me.btnCurDir.Text = "CurDir"
        Me.btnCurDir.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(544, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(24, 20)
        Me.TextBox2.TabIndex = 47
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = ""
        Me.TextBox2.Visible = False
        '
        'btnCopyInput
        '
        Me.btnCopyInput.Location = New System.Drawing.Point(520, 24)
        Me.btnCopyInput.Name = "btnCopyInput"
        Me.btnCopyInput.Size = New System.Drawing.Size(24, 24)
        Me.btnCopyInput.TabIndex = 48
        Me.btnCopyInput.TabStop = False
        Me.btnCopyInput.Text = "Copyfiles"
        Me.btnCopyInput.Visible = False
        '
        'btnViewOutFile
        '
        Me.btnViewOutFile.Location = New System.Drawing.Point(544, 24)
        Me.btnViewOutFile.Name = "btnViewOutFile"
        Me.btnViewOutFile.Size = New System.Drawing.Size(24, 24)
        Me.btnViewOutFile.TabIndex = 49
        Me.btnViewOutFile.TabStop = False
        Me.btnViewOutFile.Text = "Veiw Output Files"
        Me.btnViewOutFile.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, (System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 32)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "VLEACH Model Parameters"
        '
        'panTIME
        '
        Me.panTIME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTIME.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.Label10, Me.Label9, Me.Label8, Me.LabDesc, Me.editTimeStep, Me.lblTimeStep, Me.editSimTime, Me.lblSimTime, Me.editOutTimeInt, Me.lblOutTimeInt, Me.editProfTimeInt, Me.lblProfTimeInt})
        Me.panTIME.Location = New System.Drawing.Point(8, 56)
        Me.panTIME.Name = "panTIME"
        Me.panTIME.Size = New System.Drawing.Size(498, 54)
        Me.panTIME.TabIndex = 51
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(376, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Years"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(256, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 16)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Years"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(128, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 16)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Years"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(0, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Years"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabDesc
        '
        Me.LabDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDesc.Location = New System.Drawing.Point(152, 56)
        Me.LabDesc.Name = "LabDesc"
        Me.LabDesc.Size = New System.Drawing.Size(184, 24)
        Me.LabDesc.TabIndex = 0
        Me.LabDesc.Text = "Simulation Time: The total time length of the simulation given in years."
        Me.LabDesc.Visible = False
        '
        'PanChem1
        '
        Me.PanChem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanChem1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanChem})
        Me.PanChem1.Name = "PanChem1"
        Me.PanChem1.Size = New System.Drawing.Size(496, 168)
        Me.PanChem1.TabIndex = 52
        '
        'PanChem
        '
        Me.PanChem.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel5, Me.Label15, Me.Label14, Me.Label13, Me.Label12, Me.Panel1, Me.LabDescAnalyte, Me.editOCDCoeff, Me.lblOCDCoeff, Me.editHLConst, Me.editFairDiffCoef, Me.lblFairDiffCoef, Me.lblWaterSolubility, Me.editWaterSolubility, Me.lblHLConst})
        Me.PanChem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanChem.Name = "PanChem"
        Me.PanChem.Size = New System.Drawing.Size(494, 166)
        Me.PanChem.TabIndex = 41
        '
        'LinkLabel5
        '
        Me.LinkLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.LinkLabel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel5.Location = New System.Drawing.Point(0, 112)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(494, 16)
        Me.LinkLabel5.TabIndex = 47
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(376, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 20)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "m2/day"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(256, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 20)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "mg/L"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(128, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 20)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Kh"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(0, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 20)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "ml/L"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.editChemicalName, Me.LabChemical})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 40)
        Me.Panel1.TabIndex = 42
        '
        'editChemicalName
        '
        Me.editChemicalName.AcceptsReturn = True
        Me.editChemicalName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchemaInit1, "SimData.Chemical_Name"))
        Me.editChemicalName.Location = New System.Drawing.Point(104, 8)
        Me.editChemicalName.Name = "editChemicalName"
        Me.editChemicalName.Size = New System.Drawing.Size(272, 20)
        Me.editChemicalName.TabIndex = 0
        Me.editChemicalName.Text = ""
        '
        'LabChemical
        '
        Me.LabChemical.Name = "LabChemical"
        Me.LabChemical.Size = New System.Drawing.Size(120, 40)
        Me.LabChemical.TabIndex = 1
        Me.LabChemical.Text = "     Chemical Name"
        Me.LabChemical.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabDescAnalyte
        '
        Me.LabDescAnalyte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDescAnalyte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDescAnalyte.Location = New System.Drawing.Point(96, 112)
        Me.LabDescAnalyte.Name = "LabDescAnalyte"
        Me.LabDescAnalyte.Size = New System.Drawing.Size(200, 24)
        Me.LabDescAnalyte.TabIndex = 41
        Me.LabDescAnalyte.Text = "Organic Carbon Distribution Coefficient (Koc): The organic carbon distribution co" & _
        "efficient describes the partitioning of the contaminant with organic carbon. The" & _
        " coefficient is in units of ml/g."
        Me.LabDescAnalyte.Visible = False
        '
        'XmlSchema_refData1
        '
        Me.XmlSchema_refData1.DataSetName = "XMLSchema_refData"
        Me.XmlSchema_refData1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchema_refData1.Namespace = "http://tempuri.org/XMLSchema_refData.xsd"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(544, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 54
        Me.Button1.TabStop = False
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(504, 155)
        Me.TabControl1.TabIndex = 56
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanChem1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(496, 129)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Chemical"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanREFOutside})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(496, 129)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Reference Chemical Profiles"
        '
        'PanREFOutside
        '
        Me.PanREFOutside.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanREFOutside.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanREFInside1})
        Me.PanREFOutside.Name = "PanREFOutside"
        Me.PanREFOutside.Size = New System.Drawing.Size(496, 150)
        Me.PanREFOutside.TabIndex = 53
        '
        'PanREFInside1
        '
        Me.PanREFInside1.BackColor = System.Drawing.Color.Silver
        Me.PanREFInside1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.PanREFInside2, Me.editRefOCDC, Me.Label4, Me.editRefHLC, Me.editRefFADC, Me.Label5, Me.Label6, Me.editRefWS, Me.Label7, Me.LinkLabel2})
        Me.PanREFInside1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanREFInside1.Name = "PanREFInside1"
        Me.PanREFInside1.Size = New System.Drawing.Size(494, 148)
        Me.PanREFInside1.TabIndex = 41
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(376, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 20)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "m2/day"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(256, 92)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 20)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "mg/L"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(128, 92)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 20)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "Kh"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(0, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 20)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "ml/L"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanREFInside2
        '
        Me.PanREFInside2.BackColor = System.Drawing.Color.Silver
        Me.PanREFInside2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanREFInside2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.ComboBox1})
        Me.PanREFInside2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanREFInside2.Name = "PanREFInside2"
        Me.PanREFInside2.Size = New System.Drawing.Size(494, 40)
        Me.PanREFInside2.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 40)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Chemical"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.XmlSchema_refData1.ref_Chemical
        Me.ComboBox1.DisplayMember = "Name"
        Me.ComboBox1.Location = New System.Drawing.Point(80, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(232, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.TabStop = False
        '
        'editRefOCDC
        '
        Me.editRefOCDC.AcceptsReturn = True
        Me.editRefOCDC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefOCDC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_Chemical.OCDCoeff"))
        Me.editRefOCDC.Location = New System.Drawing.Point(0, 72)
        Me.editRefOCDC.Name = "editRefOCDC"
        Me.editRefOCDC.Size = New System.Drawing.Size(128, 20)
        Me.editRefOCDC.TabIndex = 37
        Me.editRefOCDC.TabStop = False
        Me.editRefOCDC.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(0, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 32)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Organic Carbon Distribution Coefficient"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editRefHLC
        '
        Me.editRefHLC.AcceptsReturn = True
        Me.editRefHLC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefHLC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_Chemical.HLConst"))
        Me.editRefHLC.Location = New System.Drawing.Point(128, 72)
        Me.editRefHLC.Name = "editRefHLC"
        Me.editRefHLC.Size = New System.Drawing.Size(128, 20)
        Me.editRefHLC.TabIndex = 38
        Me.editRefHLC.TabStop = False
        Me.editRefHLC.Text = ""
        '
        'editRefFADC
        '
        Me.editRefFADC.AcceptsReturn = True
        Me.editRefFADC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefFADC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_Chemical.FairAirCoef"))
        Me.editRefFADC.Location = New System.Drawing.Point(376, 72)
        Me.editRefFADC.Name = "editRefFADC"
        Me.editRefFADC.Size = New System.Drawing.Size(118, 20)
        Me.editRefFADC.TabIndex = 40
        Me.editRefFADC.TabStop = False
        Me.editRefFADC.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(376, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 32)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Free Air Diffusion Coefficient"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(256, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 32)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Water Solubility"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editRefWS
        '
        Me.editRefWS.AcceptsReturn = True
        Me.editRefWS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefWS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_Chemical.WaterSolubility"))
        Me.editRefWS.Location = New System.Drawing.Point(256, 72)
        Me.editRefWS.Name = "editRefWS"
        Me.editRefWS.Size = New System.Drawing.Size(120, 20)
        Me.editRefWS.TabIndex = 39
        Me.editRefWS.TabStop = False
        Me.editRefWS.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(128, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 32)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Henry's Law Constant"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Silver
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel2.Location = New System.Drawing.Point(0, 112)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(494, 16)
        Me.LinkLabel2.TabIndex = 2
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "<<<------Save Chemical Parameter values to Project"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.DataSource = Me.XmlSchemaInit1.PolyData
        Me.ListBox1.DisplayMember = "PolyTitle"
        Me.ListBox1.Location = New System.Drawing.Point(24, 24)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(192, 145)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.ValueMember = "PolyTitle"
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.DataSource = Me.XmlSchemaInit1.PolyData
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(528, 72)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(40, 48)
        Me.DataGrid1.TabIndex = 59
        Me.DataGrid1.TabStop = False
        Me.DataGrid1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabNoPoly, Me.LinkLabel4, Me.LinkLabel3, Me.LinkLabel1, Me.Label3, Me.ListBox1, Me.editNoPoly, Me.lblNoPoly, Me.btnSave, Me.btnRunModel})
        Me.Panel2.Location = New System.Drawing.Point(0, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(496, 176)
        Me.Panel2.TabIndex = 60
        '
        'LabNoPoly
        '
        Me.LabNoPoly.BackColor = System.Drawing.Color.White
        Me.LabNoPoly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabNoPoly.Location = New System.Drawing.Point(344, 8)
        Me.LabNoPoly.Name = "LabNoPoly"
        Me.LabNoPoly.Size = New System.Drawing.Size(48, 16)
        Me.LabNoPoly.TabIndex = 0
        Me.LabNoPoly.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LinkLabel4
        '
        Me.LinkLabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel4.Location = New System.Drawing.Point(256, 80)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(136, 16)
        Me.LinkLabel4.TabIndex = 60
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "View Polygon"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel3.Location = New System.Drawing.Point(256, 112)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(136, 16)
        Me.LinkLabel3.TabIndex = 61
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Delete Polygon"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel1.Location = New System.Drawing.Point(256, 48)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(136, 16)
        Me.LinkLabel1.TabIndex = 59
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Add New Polygon"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(24, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Polygon Selected"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGrid2
        '
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.DataSource = Me.XmlSchemaInit1
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(528, 128)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(40, 72)
        Me.DataGrid2.TabIndex = 61
        Me.DataGrid2.TabStop = False
        Me.DataGrid2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid3, Me.panTIME, Me.editTitle, Me.lblTitle})
        Me.Panel3.Location = New System.Drawing.Point(8, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(512, 136)
        Me.Panel3.TabIndex = 62
        '
        'DataGrid3
        '
        Me.DataGrid3.CaptionText = "Simulation Parameters"
        Me.DataGrid3.DataMember = ""
        Me.DataGrid3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.Size = New System.Drawing.Size(510, 24)
        Me.DataGrid3.TabIndex = 0
        Me.DataGrid3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid4, Me.TabControl1})
        Me.Panel4.Location = New System.Drawing.Point(8, 176)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(512, 184)
        Me.Panel4.TabIndex = 63
        '
        'DataGrid4
        '
        Me.DataGrid4.CaptionText = "Chemical Parameters"
        Me.DataGrid4.DataMember = ""
        Me.DataGrid4.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid4.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.Size = New System.Drawing.Size(510, 24)
        Me.DataGrid4.TabIndex = 0
        Me.DataGrid4.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid5, Me.Panel2})
        Me.Panel5.Location = New System.Drawing.Point(8, 368)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(512, 200)
        Me.Panel5.TabIndex = 64
        '
        'DataGrid5
        '
        Me.DataGrid5.CaptionText = "Polygon"
        Me.DataGrid5.DataMember = ""
        Me.DataGrid5.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid5.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid5.Name = "DataGrid5"
        Me.DataGrid5.Size = New System.Drawing.Size(510, 24)
        Me.DataGrid5.TabIndex = 0
        Me.DataGrid5.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(544, 232)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 32)
        Me.Button2.TabIndex = 65
        Me.Button2.TabStop = False
        Me.Button2.Text = "Test Import"
        Me.Button2.Visible = False
        '
        'VleachInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(624, 725)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Panel5, Me.Panel4, Me.Panel3, Me.DataGrid2, Me.DataGrid1, Me.Label1, Me.btnViewOutFile, Me.btnCopyInput, Me.TextBox2, Me.btnCurDir, Me.btnIMPfile, Me.TextBox1, Me.Button1})
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "VleachInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Vleach - Simulation Parameters "
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.XmlSchemaInit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTIME.ResumeLayout(False)
        Me.PanChem1.ResumeLayout(False)
        Me.PanChem.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.XmlSchema_refData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.PanREFOutside.ResumeLayout(False)
        Me.PanREFInside1.ResumeLayout(False)
        Me.PanREFInside2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
