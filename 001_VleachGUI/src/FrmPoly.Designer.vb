Partial Public Class FrmPoly
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents LabelHT2 As System.Windows.Forms.Label
    Friend WithEvents LabelHT As System.Windows.Forms.Label
    Friend WithEvents LabelZero As System.Windows.Forms.Label
    Friend WithEvents LabDesc1 As System.Windows.Forms.Label
    Friend WithEvents LabDesc2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents editPT As System.Windows.Forms.TextBox
    Friend WithEvents editPV As System.Windows.Forms.TextBox
    Friend WithEvents editLB As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents editUB As System.Windows.Forms.TextBox
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents editConcReChargeWater As System.Windows.Forms.TextBox
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents editRefDBDensity As System.Windows.Forms.TextBox
    Friend WithEvents editRefePorsity As System.Windows.Forms.TextBox
    Friend WithEvents editREFSoilOrgCC As System.Windows.Forms.TextBox
    Friend WithEvents editSoilOCC As System.Windows.Forms.TextBox
    Friend WithEvents editREFVolWCont As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Labdesc3 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents editRechargeRate As System.Windows.Forms.TextBox
    Friend WithEvents editRefMeanStat As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabMeanStat As System.Windows.Forms.Label
    Friend WithEvents editVWaterC As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PanPoly As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents editPorsity As System.Windows.Forms.TextBox
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents editDryBulk As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents XmlSchema_refData1 As VleachGUI.XMLSchema_refData
    Friend WithEvents DataGridTextBoxColumn7 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn8 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents editPolyTitle As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblHtPoly As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents editHtPoly As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblNumberOfCells As System.Windows.Forms.Label
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGrid
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents editNumberCells As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGrid
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents editArea As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents DataGrid5 As System.Windows.Forms.DataGrid
    Friend WithEvents lblVerticalCellHT As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents DataGrid6 As System.Windows.Forms.DataGrid
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents editVertCellDim As System.Windows.Forms.TextBox
    Friend WithEvents PanChem1 As System.Windows.Forms.Panel
    Friend WithEvents PanChem As System.Windows.Forms.Panel
    Friend WithEvents LabChemical As System.Windows.Forms.Label
    Friend WithEvents editSoilName As System.Windows.Forms.TextBox
    Friend WithEvents lblOCDCoeff As System.Windows.Forms.Label
    Friend WithEvents lblFairDiffCoef As System.Windows.Forms.Label
    Friend WithEvents lblWaterSolubility As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents panTIME As System.Windows.Forms.Panel
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblHLConst As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanREFOutside As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanREFInside1 As System.Windows.Forms.Panel
    Friend WithEvents PanREFInside2 As System.Windows.Forms.Panel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim AppReader As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmPoly))
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.DataView1 = New System.Data.DataView
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn8 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.PanChem1 = New System.Windows.Forms.Panel
        Me.PanChem = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.editSoilName = New System.Windows.Forms.TextBox
        Me.LabChemical = New System.Windows.Forms.Label
        Me.LabDesc2 = New System.Windows.Forms.Label
        Me.editDryBulk = New System.Windows.Forms.TextBox
        Me.lblOCDCoeff = New System.Windows.Forms.Label
        Me.editPorsity = New System.Windows.Forms.TextBox
        Me.editSoilOCC = New System.Windows.Forms.TextBox
        Me.lblFairDiffCoef = New System.Windows.Forms.Label
        Me.lblWaterSolubility = New System.Windows.Forms.Label
        Me.editVWaterC = New System.Windows.Forms.TextBox
        Me.lblHLConst = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.PanREFOutside = New System.Windows.Forms.Panel
        Me.PanREFInside1 = New System.Windows.Forms.Panel
        Me.LabMeanStat = New System.Windows.Forms.Label
        Me.editRefMeanStat = New System.Windows.Forms.TextBox
        Me.XmlSchema_refData1 = New VleachGUI.XMLSchema_refData
        Me.PanREFInside2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.editRefDBDensity = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.editRefePorsity = New System.Windows.Forms.TextBox
        Me.editREFSoilOrgCC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.editREFVolWCont = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.editRechargeRate = New System.Windows.Forms.TextBox
        Me.panTIME = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LabDesc1 = New System.Windows.Forms.Label
        Me.editNumberCells = New System.Windows.Forms.TextBox
        Me.lblHtPoly = New System.Windows.Forms.Label
        Me.editHtPoly = New System.Windows.Forms.TextBox
        Me.editVertCellDim = New System.Windows.Forms.TextBox
        Me.lblVerticalCellHT = New System.Windows.Forms.Label
        Me.lblArea = New System.Windows.Forms.Label
        Me.editArea = New System.Windows.Forms.TextBox
        Me.lblNumberOfCells = New System.Windows.Forms.Label
        Me.editPolyTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.editConcReChargeWater = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.editUB = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.editLB = New System.Windows.Forms.TextBox
        Me.editPV = New System.Windows.Forms.TextBox
        Me.editPT = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PanPoly = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelHT = New System.Windows.Forms.Label
        Me.LabelZero = New System.Windows.Forms.Label
        Me.LabelHT2 = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Labdesc3 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.DataGrid2 = New System.Windows.Forms.DataGrid
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.DataGrid3 = New System.Windows.Forms.DataGrid
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.DataGrid4 = New System.Windows.Forms.DataGrid
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.DataGrid5 = New System.Windows.Forms.DataGrid
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.DataGrid6 = New System.Windows.Forms.DataGrid
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanChem1.SuspendLayout()
        Me.PanChem.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.PanREFOutside.SuspendLayout()
        Me.PanREFInside1.SuspendLayout()
        CType(Me.XmlSchema_refData1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanREFInside2.SuspendLayout()
        Me.panTIME.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.DataGrid6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.CaptionText = "Initial Contaminant Concentration"
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.DataSource = Me.DataView1
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DataGrid1.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.RowHeaderWidth = 20
        Me.DataGrid1.Size = New System.Drawing.Size(370, 126)
        Me.DataGrid1.TabIndex = 0
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn3, Me.DataGridTextBoxColumn4})
        Me.DataGridTableStyle1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = AppReader.GetValue("DataGridTableStyle1.MappingName", GetType(System.String))
        Me.DataGridTableStyle1.PreferredColumnWidth = 0
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.MappingName = "PolyTitle"
        Me.DataGridTextBoxColumn1.Width = AppReader.GetValue("DataGridTextBoxColumn1.Width", GetType(System.Int32))
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "Upper Cell"
        Me.DataGridTextBoxColumn2.MappingName = "UpperCell"
        Me.DataGridTextBoxColumn2.Width = 62
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "Lower Cell"
        Me.DataGridTextBoxColumn3.MappingName = "LowerCell"
        Me.DataGridTextBoxColumn3.Width = 62
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "Initial Concentration (ug/kg)."
        Me.DataGridTextBoxColumn4.MappingName = "Concentration"
        Me.DataGridTextBoxColumn4.Width = 145
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle2.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn5, Me.DataGridTextBoxColumn6, Me.DataGridTextBoxColumn7, Me.DataGridTextBoxColumn8})
        Me.DataGridTableStyle2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle2.MappingName = AppReader.GetValue("DataGridTableStyle2.MappingName", GetType(System.String))
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1, Me.DataGridTableStyle2})
        Me.DataGridTableStyle2.RowHeaderWidth = 15
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Format = ""
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.HeaderText = "PoltTitle"
        Me.DataGridTextBoxColumn5.MappingName = "PolyTitle"
        Me.DataGridTextBoxColumn5.NullText = ""
        Me.DataGridTextBoxColumn5.Width = 0
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Format = ""
        Me.DataGridTextBoxColumn6.FormatInfo = Nothing
        Me.DataGridTextBoxColumn6.HeaderText = "Upper Cell"
        Me.DataGridTextBoxColumn6.MappingName = "UpperCell"
        Me.DataGridTextBoxColumn6.NullText = ""
        Me.DataGridTextBoxColumn6.Width = 80
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Format = ""
        Me.DataGridTextBoxColumn7.FormatInfo = Nothing
        Me.DataGridTextBoxColumn7.HeaderText = "Lower Cell"
        Me.DataGridTextBoxColumn7.MappingName = "LowerCell"
        Me.DataGridTextBoxColumn7.NullText = ""
        Me.DataGridTextBoxColumn7.Width = 80
        '
        'DataGridTextBoxColumn8
        '
        Me.DataGridTextBoxColumn8.Format = ""
        Me.DataGridTextBoxColumn8.FormatInfo = Nothing
        Me.DataGridTextBoxColumn8.HeaderText = "Initial Concentration (ug/kg)"
        Me.DataGridTextBoxColumn8.MappingName = "Concentration"
        Me.DataGridTextBoxColumn8.NullText = ""
        Me.DataGridTextBoxColumn8.Width = 165
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(504, 132)
        Me.TabControl1.TabIndex = 60
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanChem1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(496, 106)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Soil Type"
        '
        'PanChem1
        '
        Me.PanChem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanChem1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanChem})
        Me.PanChem1.Name = "PanChem1"
        Me.PanChem1.Size = New System.Drawing.Size(496, 104)
        Me.PanChem1.TabIndex = 52
        '
        'PanChem
        '
        Me.PanChem.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Panel1, Me.LabDesc2, Me.editDryBulk, Me.lblOCDCoeff, Me.editPorsity, Me.editSoilOCC, Me.lblFairDiffCoef, Me.lblWaterSolubility, Me.editVWaterC, Me.lblHLConst})
        Me.PanChem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanChem.Name = "PanChem"
        Me.PanChem.Size = New System.Drawing.Size(494, 102)
        Me.PanChem.TabIndex = 41
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(368, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(126, 20)
        Me.Label17.TabIndex = 46
        Me.Label17.Text = "(foc)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(128, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 20)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "(n)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(0, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 20)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "g/cm3"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(256, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 20)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "(Vc)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.editSoilName, Me.LabChemical})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 25)
        Me.Panel1.TabIndex = 42
        '
        'editSoilName
        '
        Me.editSoilName.AcceptsReturn = True
        Me.editSoilName.Location = New System.Drawing.Point(96, 2)
        Me.editSoilName.Name = "editSoilName"
        Me.editSoilName.Size = New System.Drawing.Size(272, 20)
        Me.editSoilName.TabIndex = 0
        Me.editSoilName.Text = ""
        '
        'LabChemical
        '
        Me.LabChemical.Name = "LabChemical"
        Me.LabChemical.Size = New System.Drawing.Size(120, 20)
        Me.LabChemical.TabIndex = 1
        Me.LabChemical.Text = "    Soil Type Name"
        Me.LabChemical.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabDesc2
        '
        Me.LabDesc2.AccessibleRole = System.Windows.Forms.AccessibleRole.Cursor
        Me.LabDesc2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDesc2.Location = New System.Drawing.Point(208, 104)
        Me.LabDesc2.Name = "LabDesc2"
        Me.LabDesc2.Size = New System.Drawing.Size(128, 24)
        Me.LabDesc2.TabIndex = 41
        Me.LabDesc2.Tag = "Recharge Rate. The groundwater recharge rate describes the velocity of water move" & _
        "ment through the vadose zone. The rate is given in feet per year. In the vadose " & _
        "zone the hydraulic conductivity of the soil is an increasing function of the wat" & _
        "er content of the soil. Hence, the ground water recharge rate should be equal to" & _
        " or lower than the hydraulic conductivity of the soil at the modeled water conte" & _
        "nt."
        Me.LabDesc2.Text = "Recharge Rate. The groundwater recharge rate describes the velocity of water move" & _
        "ment through the vadose zone. The rate is given in feet per year. In the vadose " & _
        "zone the hydraulic conductivity of the soil is an increasing function of the wat" & _
        "er content of the soil. Hence, the ground water recharge rate should be equal to" & _
        " or lower than the hydraulic conductivity of the soil at the modeled water conte" & _
        "nt."
        Me.LabDesc2.Visible = False
        '
        'editDryBulk
        '
        Me.editDryBulk.AcceptsReturn = True
        Me.editDryBulk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editDryBulk.Location = New System.Drawing.Point(0, 56)
        Me.editDryBulk.Name = "editDryBulk"
        Me.editDryBulk.Size = New System.Drawing.Size(128, 20)
        Me.editDryBulk.TabIndex = 0
        Me.editDryBulk.Text = ""
        '
        'lblOCDCoeff
        '
        Me.lblOCDCoeff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOCDCoeff.Location = New System.Drawing.Point(0, 24)
        Me.lblOCDCoeff.Name = "lblOCDCoeff"
        Me.lblOCDCoeff.Size = New System.Drawing.Size(128, 32)
        Me.lblOCDCoeff.TabIndex = 32
        Me.lblOCDCoeff.Text = "Dry Bulk Density"
        Me.lblOCDCoeff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editPorsity
        '
        Me.editPorsity.AcceptsReturn = True
        Me.editPorsity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editPorsity.Location = New System.Drawing.Point(128, 56)
        Me.editPorsity.Name = "editPorsity"
        Me.editPorsity.Size = New System.Drawing.Size(128, 20)
        Me.editPorsity.TabIndex = 1
        Me.editPorsity.Text = ""
        '
        'editSoilOCC
        '
        Me.editSoilOCC.AcceptsReturn = True
        Me.editSoilOCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editSoilOCC.Location = New System.Drawing.Point(368, 56)
        Me.editSoilOCC.Name = "editSoilOCC"
        Me.editSoilOCC.Size = New System.Drawing.Size(126, 20)
        Me.editSoilOCC.TabIndex = 3
        Me.editSoilOCC.Text = ""
        '
        'lblFairDiffCoef
        '
        Me.lblFairDiffCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFairDiffCoef.Location = New System.Drawing.Point(368, 24)
        Me.lblFairDiffCoef.Name = "lblFairDiffCoef"
        Me.lblFairDiffCoef.Size = New System.Drawing.Size(126, 32)
        Me.lblFairDiffCoef.TabIndex = 35
        Me.lblFairDiffCoef.Text = "Soil Organic Carbon Content"
        Me.lblFairDiffCoef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaterSolubility
        '
        Me.lblWaterSolubility.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaterSolubility.Location = New System.Drawing.Point(256, 24)
        Me.lblWaterSolubility.Name = "lblWaterSolubility"
        Me.lblWaterSolubility.Size = New System.Drawing.Size(112, 32)
        Me.lblWaterSolubility.TabIndex = 34
        Me.lblWaterSolubility.Text = "Volumetric Water Content"
        Me.lblWaterSolubility.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editVWaterC
        '
        Me.editVWaterC.AcceptsReturn = True
        Me.editVWaterC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editVWaterC.Location = New System.Drawing.Point(256, 56)
        Me.editVWaterC.Name = "editVWaterC"
        Me.editVWaterC.Size = New System.Drawing.Size(112, 20)
        Me.editVWaterC.TabIndex = 2
        Me.editVWaterC.Text = ""
        '
        'lblHLConst
        '
        Me.lblHLConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHLConst.Location = New System.Drawing.Point(128, 24)
        Me.lblHLConst.Name = "lblHLConst"
        Me.lblHLConst.Size = New System.Drawing.Size(128, 32)
        Me.lblHLConst.TabIndex = 33
        Me.lblHLConst.Text = "Effective Porosity"
        Me.lblHLConst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanREFOutside})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(496, 106)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Reference Soil Type Profiles"
        Me.TabPage2.Visible = False
        '
        'PanREFOutside
        '
        Me.PanREFOutside.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanREFOutside.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanREFInside1})
        Me.PanREFOutside.Name = "PanREFOutside"
        Me.PanREFOutside.Size = New System.Drawing.Size(496, 144)
        Me.PanREFOutside.TabIndex = 53
        '
        'PanREFInside1
        '
        Me.PanREFInside1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabMeanStat, Me.editRefMeanStat, Me.PanREFInside2, Me.editRefDBDensity, Me.Label4, Me.editRefePorsity, Me.editREFSoilOrgCC, Me.Label5, Me.Label6, Me.editREFVolWCont, Me.Label7, Me.LinkLabel2})
        Me.PanREFInside1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanREFInside1.Name = "PanREFInside1"
        Me.PanREFInside1.Size = New System.Drawing.Size(494, 142)
        Me.PanREFInside1.TabIndex = 41
        '
        'LabMeanStat
        '
        Me.LabMeanStat.BackColor = System.Drawing.Color.Silver
        Me.LabMeanStat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabMeanStat.Location = New System.Drawing.Point(384, 32)
        Me.LabMeanStat.Name = "LabMeanStat"
        Me.LabMeanStat.Size = New System.Drawing.Size(110, 32)
        Me.LabMeanStat.TabIndex = 44
        Me.LabMeanStat.Text = "Saturated Hydraulic Conductivity (ft/day)"
        Me.LabMeanStat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editRefMeanStat
        '
        Me.editRefMeanStat.AcceptsReturn = True
        Me.editRefMeanStat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefMeanStat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.SHC_FT"))
        Me.editRefMeanStat.Location = New System.Drawing.Point(384, 64)
        Me.editRefMeanStat.Name = "editRefMeanStat"
        Me.editRefMeanStat.Size = New System.Drawing.Size(110, 20)
        Me.editRefMeanStat.TabIndex = 4
        Me.editRefMeanStat.Text = ""
        '
        'XmlSchema_refData1
        '
        Me.XmlSchema_refData1.DataSetName = "XMLSchema_refData"
        Me.XmlSchema_refData1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchema_refData1.Namespace = "http://tempuri.org/XMLSchema_refData.xsd"
        '
        'PanREFInside2
        '
        Me.PanREFInside2.BackColor = System.Drawing.Color.Silver
        Me.PanREFInside2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanREFInside2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.ComboBox1})
        Me.PanREFInside2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanREFInside2.Name = "PanREFInside2"
        Me.PanREFInside2.Size = New System.Drawing.Size(494, 32)
        Me.PanREFInside2.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Soil Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.XmlSchema_refData1.ref_SoilType
        Me.ComboBox1.DisplayMember = "Name"
        Me.ComboBox1.Location = New System.Drawing.Point(80, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(232, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'editRefDBDensity
        '
        Me.editRefDBDensity.AcceptsReturn = True
        Me.editRefDBDensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefDBDensity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.DryBulkDensity"))
        Me.editRefDBDensity.Location = New System.Drawing.Point(0, 64)
        Me.editRefDBDensity.Name = "editRefDBDensity"
        Me.editRefDBDensity.Size = New System.Drawing.Size(96, 20)
        Me.editRefDBDensity.TabIndex = 0
        Me.editRefDBDensity.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(0, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 32)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Dry Bulk Density"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editRefePorsity
        '
        Me.editRefePorsity.AcceptsReturn = True
        Me.editRefePorsity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefePorsity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.Porosity"))
        Me.editRefePorsity.Location = New System.Drawing.Point(96, 64)
        Me.editRefePorsity.Name = "editRefePorsity"
        Me.editRefePorsity.Size = New System.Drawing.Size(96, 20)
        Me.editRefePorsity.TabIndex = 1
        Me.editRefePorsity.Text = ""
        '
        'editREFSoilOrgCC
        '
        Me.editREFSoilOrgCC.AcceptsReturn = True
        Me.editREFSoilOrgCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editREFSoilOrgCC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.OCarbonC"))
        Me.editREFSoilOrgCC.Location = New System.Drawing.Point(280, 64)
        Me.editREFSoilOrgCC.Name = "editREFSoilOrgCC"
        Me.editREFSoilOrgCC.Size = New System.Drawing.Size(104, 20)
        Me.editREFSoilOrgCC.TabIndex = 3
        Me.editREFSoilOrgCC.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(280, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 32)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Soil Organic Carbon Content"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(192, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 32)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Volumetric Water Content"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editREFVolWCont
        '
        Me.editREFVolWCont.AcceptsReturn = True
        Me.editREFVolWCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editREFVolWCont.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.VOL_WATER_CONT"))
        Me.editREFVolWCont.Location = New System.Drawing.Point(192, 64)
        Me.editREFVolWCont.Name = "editREFVolWCont"
        Me.editREFVolWCont.Size = New System.Drawing.Size(88, 20)
        Me.editREFVolWCont.TabIndex = 2
        Me.editREFVolWCont.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(96, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 32)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Effective Porosity"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Silver
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel2.Location = New System.Drawing.Point(0, 84)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(496, 20)
        Me.LinkLabel2.TabIndex = 2
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "<<<------Save Soil Type Parameter values to Project"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 32)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "Recharge Rate"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editRechargeRate
        '
        Me.editRechargeRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRechargeRate.Location = New System.Drawing.Point(0, 32)
        Me.editRechargeRate.Name = "editRechargeRate"
        Me.editRechargeRate.Size = New System.Drawing.Size(112, 20)
        Me.editRechargeRate.TabIndex = 0
        Me.editRechargeRate.Text = ""
        '
        'panTIME
        '
        Me.panTIME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTIME.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.LabDesc1, Me.editNumberCells, Me.lblHtPoly, Me.editHtPoly, Me.editVertCellDim, Me.lblVerticalCellHT, Me.lblArea, Me.editArea, Me.lblNumberOfCells})
        Me.panTIME.Location = New System.Drawing.Point(2, 50)
        Me.panTIME.Name = "panTIME"
        Me.panTIME.Size = New System.Drawing.Size(496, 54)
        Me.panTIME.TabIndex = 59
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(368, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 16)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "ft"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(120, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 16)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "ft"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(0, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "Square ft"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(248, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 16)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Cells"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabDesc1
        '
        Me.LabDesc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDesc1.Location = New System.Drawing.Point(226, 64)
        Me.LabDesc1.Name = "LabDesc1"
        Me.LabDesc1.Size = New System.Drawing.Size(98, 18)
        Me.LabDesc1.TabIndex = 0
        Me.LabDesc1.Text = "Area: This parameter defines the area of the polygon in square feet."
        Me.LabDesc1.Visible = False
        '
        'editNumberCells
        '
        Me.editNumberCells.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editNumberCells.Location = New System.Drawing.Point(248, 16)
        Me.editNumberCells.Name = "editNumberCells"
        Me.editNumberCells.Size = New System.Drawing.Size(120, 20)
        Me.editNumberCells.TabIndex = 2
        Me.editNumberCells.Text = ""
        '
        'lblHtPoly
        '
        Me.lblHtPoly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHtPoly.Location = New System.Drawing.Point(368, 0)
        Me.lblHtPoly.Name = "lblHtPoly"
        Me.lblHtPoly.Size = New System.Drawing.Size(126, 16)
        Me.lblHtPoly.TabIndex = 31
        Me.lblHtPoly.Text = "Height of Polygon"
        Me.lblHtPoly.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editHtPoly
        '
        Me.editHtPoly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editHtPoly.Location = New System.Drawing.Point(368, 16)
        Me.editHtPoly.Name = "editHtPoly"
        Me.editHtPoly.Size = New System.Drawing.Size(126, 20)
        Me.editHtPoly.TabIndex = 3
        Me.editHtPoly.Text = ""
        '
        'editVertCellDim
        '
        Me.editVertCellDim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editVertCellDim.Location = New System.Drawing.Point(120, 16)
        Me.editVertCellDim.Name = "editVertCellDim"
        Me.editVertCellDim.Size = New System.Drawing.Size(128, 20)
        Me.editVertCellDim.TabIndex = 1
        Me.editVertCellDim.Text = ""
        '
        'lblVerticalCellHT
        '
        Me.lblVerticalCellHT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerticalCellHT.Location = New System.Drawing.Point(120, 0)
        Me.lblVerticalCellHT.Name = "lblVerticalCellHT"
        Me.lblVerticalCellHT.Size = New System.Drawing.Size(128, 16)
        Me.lblVerticalCellHT.TabIndex = 23
        Me.lblVerticalCellHT.Text = "Vertical Cell Dimension"
        Me.lblVerticalCellHT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblArea
        '
        Me.lblArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(120, 16)
        Me.lblArea.TabIndex = 24
        Me.lblArea.Text = "Area of Polygon"
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editArea
        '
        Me.editArea.AcceptsReturn = True
        Me.editArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editArea.Location = New System.Drawing.Point(0, 16)
        Me.editArea.Name = "editArea"
        Me.editArea.Size = New System.Drawing.Size(120, 20)
        Me.editArea.TabIndex = 0
        Me.editArea.Text = ""
        '
        'lblNumberOfCells
        '
        Me.lblNumberOfCells.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNumberOfCells.Location = New System.Drawing.Point(248, 0)
        Me.lblNumberOfCells.Name = "lblNumberOfCells"
        Me.lblNumberOfCells.Size = New System.Drawing.Size(120, 16)
        Me.lblNumberOfCells.TabIndex = 25
        Me.lblNumberOfCells.Text = "Number Of Cells"
        Me.lblNumberOfCells.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editPolyTitle
        '
        Me.editPolyTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editPolyTitle.Location = New System.Drawing.Point(74, 26)
        Me.editPolyTitle.Name = "editPolyTitle"
        Me.editPolyTitle.Size = New System.Drawing.Size(424, 20)
        Me.editPolyTitle.TabIndex = 58
        Me.editPolyTitle.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitle.Location = New System.Drawing.Point(2, 26)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(80, 20)
        Me.lblTitle.TabIndex = 57
        Me.lblTitle.Text = "Polygon Title"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 24)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Polygon Parameters"
        Me.Label1.Visible = False
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(112, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 32)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Concentration of Recharge Water"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editConcReChargeWater
        '
        Me.editConcReChargeWater.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editConcReChargeWater.Location = New System.Drawing.Point(112, 32)
        Me.editConcReChargeWater.Name = "editConcReChargeWater"
        Me.editConcReChargeWater.Size = New System.Drawing.Size(128, 20)
        Me.editConcReChargeWater.TabIndex = 1
        Me.editConcReChargeWater.Text = ""
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(240, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 32)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "Upper Boundary Vapor Condition"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editUB
        '
        Me.editUB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editUB.Location = New System.Drawing.Point(240, 32)
        Me.editUB.Name = "editUB"
        Me.editUB.Size = New System.Drawing.Size(120, 20)
        Me.editUB.TabIndex = 2
        Me.editUB.Text = ""
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(360, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 32)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Lower Boundary Vapor Condition"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editLB
        '
        Me.editLB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editLB.Location = New System.Drawing.Point(360, 32)
        Me.editLB.Name = "editLB"
        Me.editLB.Size = New System.Drawing.Size(132, 20)
        Me.editLB.TabIndex = 3
        Me.editLB.Text = ""
        '
        'editPV
        '
        Me.editPV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editPV.Location = New System.Drawing.Point(96, 124)
        Me.editPV.Name = "editPV"
        Me.editPV.Size = New System.Drawing.Size(16, 20)
        Me.editPV.TabIndex = 70
        Me.editPV.Text = ""
        '
        'editPT
        '
        Me.editPT.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.editPT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editPT.Location = New System.Drawing.Point(16, 124)
        Me.editPT.Name = "editPT"
        Me.editPT.Size = New System.Drawing.Size(96, 20)
        Me.editPT.TabIndex = 71
        Me.editPT.Text = ""
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 32)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "Create Groundwater and Soil Contaminant Profile"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(0, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 32)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "Soil Contaminant Profile Time (Years)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel3})
        Me.Panel2.Location = New System.Drawing.Point(520, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 544)
        Me.Panel2.TabIndex = 74
        '
        'Panel3
        '
        Me.Panel3.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanPoly, Me.Panel4, Me.Splitter1})
        Me.Panel3.Location = New System.Drawing.Point(8, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(160, 528)
        Me.Panel3.TabIndex = 5
        '
        'PanPoly
        '
        Me.PanPoly.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.PanPoly.BackColor = System.Drawing.Color.Lime
        Me.PanPoly.Location = New System.Drawing.Point(40, 0)
        Me.PanPoly.Name = "PanPoly"
        Me.PanPoly.Size = New System.Drawing.Size(120, 528)
        Me.PanPoly.TabIndex = 7
        '
        'Panel4
        '
        Me.Panel4.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left)
        Me.Panel4.BackColor = System.Drawing.Color.Brown
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelHT, Me.LabelZero, Me.LabelHT2})
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(40, 528)
        Me.Panel4.TabIndex = 5
        '
        'LabelHT
        '
        Me.LabelHT.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.LabelHT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelHT.ForeColor = System.Drawing.Color.White
        Me.LabelHT.Location = New System.Drawing.Point(0, 516)
        Me.LabelHT.Name = "LabelHT"
        Me.LabelHT.Size = New System.Drawing.Size(40, 14)
        Me.LabelHT.TabIndex = 3
        Me.LabelHT.Text = "0 ft"
        Me.LabelHT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelZero
        '
        Me.LabelZero.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.LabelZero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelZero.ForeColor = System.Drawing.Color.White
        Me.LabelZero.Name = "LabelZero"
        Me.LabelZero.Size = New System.Drawing.Size(40, 16)
        Me.LabelZero.TabIndex = 0
        Me.LabelZero.Text = "0 ft"
        Me.LabelZero.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelHT2
        '
        Me.LabelHT2.Anchor = (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.LabelHT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelHT2.ForeColor = System.Drawing.Color.White
        Me.LabelHT2.Location = New System.Drawing.Point(0, 258)
        Me.LabelHT2.Name = "LabelHT2"
        Me.LabelHT2.Size = New System.Drawing.Size(40, 14)
        Me.LabelHT2.TabIndex = 2
        Me.LabelHT2.Text = "0 ft"
        Me.LabelHT2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(157, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 528)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(512, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(16, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Labdesc3, Me.editUB, Me.Label10, Me.Label8, Me.editLB, Me.editConcReChargeWater, Me.Label9, Me.editRechargeRate, Me.Label3})
        Me.Panel5.Location = New System.Drawing.Point(4, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(494, 74)
        Me.Panel5.TabIndex = 81
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(360, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(132, 20)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "mg/L"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(112, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 20)
        Me.Label22.TabIndex = 75
        Me.Label22.Text = "mg/L"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(0, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 20)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "ft/year"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(240, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 20)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "mg/L"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labdesc3
        '
        Me.Labdesc3.AccessibleRole = System.Windows.Forms.AccessibleRole.Cursor
        Me.Labdesc3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labdesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labdesc3.Location = New System.Drawing.Point(304, 80)
        Me.Labdesc3.Name = "Labdesc3"
        Me.Labdesc3.Size = New System.Drawing.Size(64, 24)
        Me.Labdesc3.TabIndex = 74
        Me.Labdesc3.Text = "Concentration of Recharge Water. This parameter defines the contaminant concentr" & _
        "ation in milligrams per liter (mg/L). If the recharge water is derived from prec" & _
        "ipitation the contaminant concentration will typically be set at zero."
        Me.Labdesc3.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.AddRange(New System.Windows.Forms.Control() {Me.editPolyTitle, Me.DataGrid2, Me.lblTitle, Me.panTIME})
        Me.Panel6.Location = New System.Drawing.Point(2, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(506, 112)
        Me.Panel6.TabIndex = 84
        '
        'DataGrid2
        '
        Me.DataGrid2.CaptionText = "Polygon Parameters"
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(504, 24)
        Me.DataGrid2.TabIndex = 0
        Me.DataGrid2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.DataGrid3})
        Me.Panel7.Location = New System.Drawing.Point(2, 124)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(506, 158)
        Me.Panel7.TabIndex = 85
        '
        'DataGrid3
        '
        Me.DataGrid3.CaptionText = "Soil Parameters"
        Me.DataGrid3.DataMember = ""
        Me.DataGrid3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.Size = New System.Drawing.Size(504, 24)
        Me.DataGrid3.TabIndex = 0
        Me.DataGrid3.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid4, Me.Panel5})
        Me.Panel8.Location = New System.Drawing.Point(2, 286)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(506, 106)
        Me.Panel8.TabIndex = 86
        '
        'DataGrid4
        '
        Me.DataGrid4.CaptionText = "Boundary Conditions"
        Me.DataGrid4.DataMember = ""
        Me.DataGrid4.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid4.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.Size = New System.Drawing.Size(504, 24)
        Me.DataGrid4.TabIndex = 0
        Me.DataGrid4.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.RadioButton2, Me.RadioButton1, Me.DataGrid5, Me.Label12, Me.editPT, Me.editPV})
        Me.Panel9.Location = New System.Drawing.Point(0, 400)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(136, 152)
        Me.Panel9.TabIndex = 87
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(72, 64)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "No"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(16, 64)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "Yes"
        '
        'DataGrid5
        '
        Me.DataGrid5.CaptionText = "Output Options"
        Me.DataGrid5.DataMember = ""
        Me.DataGrid5.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid5.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid5.Name = "DataGrid5"
        Me.DataGrid5.Size = New System.Drawing.Size(134, 24)
        Me.DataGrid5.TabIndex = 0
        Me.DataGrid5.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid1, Me.DataGrid6})
        Me.Panel10.Location = New System.Drawing.Point(136, 400)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(372, 152)
        Me.Panel10.TabIndex = 88
        '
        'DataGrid6
        '
        Me.DataGrid6.CaptionText = "Initial Contaminant Concentrations"
        Me.DataGrid6.DataMember = ""
        Me.DataGrid6.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid6.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid6.Name = "DataGrid6"
        Me.DataGrid6.Size = New System.Drawing.Size(370, 24)
        Me.DataGrid6.TabIndex = 0
        Me.DataGrid6.TabStop = False
        '
        'FrmPoly
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(704, 566)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel10, Me.Panel9, Me.Panel8, Me.Panel7, Me.Panel6, Me.Panel2, Me.Label1, Me.TextBox1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPoly"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Polygon"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.PanChem1.ResumeLayout(False)
        Me.PanChem.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.PanREFOutside.ResumeLayout(False)
        Me.PanREFInside1.ResumeLayout(False)
        CType(Me.XmlSchema_refData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanREFInside2.ResumeLayout(False)
        Me.panTIME.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.DataGrid6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
