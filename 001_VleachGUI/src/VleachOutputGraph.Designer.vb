<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VleachOutputGraph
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ImageBorder1 As SoftwareFX.ChartFX.Borders.ImageBorder = New SoftwareFX.ChartFX.Borders.ImageBorder(SoftwareFX.ChartFX.Borders.ImageBorderType.Rounded)
        Dim resources As System.Resources.ResourceManager
        Dim Series1Attributes As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim Series2Attributes As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim Series3Attributes As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim Series4Attributes As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim TitleDockable1 As SoftwareFX.ChartFX.TitleDockable = New SoftwareFX.ChartFX.TitleDockable
        resources = New System.Resources.ResourceManager(GetType(VleachOutputGraph))
        Me.Chart1 = New SoftwareFX.ChartFX.Chart
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.XmlSchemaVleachOutput11 = New VleachGUI.XMLSchemaVleachOutput1
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ClbGWIMP = New System.Windows.Forms.CheckedListBox
        Me.LbSOILIMP = New System.Windows.Forms.ListBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LblGWIMP = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XmlSchemaVleachOutput11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.AxisX.Gridlines = True
        Me.Chart1.AxisX.LabelAngle = CType(90, Short)
        Me.Chart1.AxisX.LabelsFormat.Decimals = 2
        Me.Chart1.AxisX.LabelsFormat.Format = SoftwareFX.ChartFX.AxisFormat.Number
        Me.Chart1.AxisX.MinorGridlines = True
        Me.Chart1.AxisX.Notify = True
        Me.Chart1.AxisY.Gridlines = True
        ImageBorder1.Type = SoftwareFX.ChartFX.Borders.ImageBorderType.Rounded
        Me.Chart1.BorderObject = ImageBorder1
        Me.Chart1.Chart3D = True
        Me.Chart1.DesignTimeData = "C:\Program Files\ChartFX for .NET 6.2\Wizard\StripesCurves.txt"
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Gallery = SoftwareFX.ChartFX.Gallery.Lines
        Me.Chart1.MarkerSize = CType(2, Short)
        Me.Chart1.MenuBar = True
        Me.Chart1.Name = "Chart1"
        Me.Chart1.NSeries = 4
        Me.Chart1.NValues = 12
        Series1Attributes.LineWidth = CType(3, Short)
        Series2Attributes.LineWidth = CType(3, Short)
        Series3Attributes.LineWidth = CType(3, Short)
        Series4Attributes.LineWidth = CType(3, Short)
        Me.Chart1.Series.AddRange(New SoftwareFX.ChartFX.SeriesAttributes() {Series1Attributes, Series2Attributes, Series3Attributes, Series4Attributes})
        Me.Chart1.Size = New System.Drawing.Size(547, 612)
        Me.Chart1.TabIndex = 0
        TitleDockable1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TitleDockable1.Text = "Groundwater Impact"
        Me.Chart1.Titles.AddRange(New SoftwareFX.ChartFX.TitleDockable() {TitleDockable1})
        Me.Chart1.ToolBar = True
        Me.Chart1.View3D = True
        Me.Chart1.View3DDepth = 200
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton2, Me.RadioButton1, Me.Label1, Me.CheckBox1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(176, 160)
        Me.Panel1.TabIndex = 1
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(8, 72)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "Soil Concentration Profile"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Ground Water Impact"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Data Source"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(8, 120)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Freeze Scale"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(181, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(555, 638)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(547, 612)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Graphical Output"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid1})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(547, 580)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Graphical Data"
        '
        'DataGrid1
        '
        Me.DataGrid1.CaptionText = "Raw File Data"
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(547, 580)
        Me.DataGrid1.TabIndex = 0
        '
        'XmlSchemaVleachOutput11
        '
        Me.XmlSchemaVleachOutput11.DataSetName = "XMLSchemaVleachOutput1"
        Me.XmlSchemaVleachOutput11.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchemaVleachOutput11.Namespace = "http://tempuri.org/XMLSchemaVleachOutput1.xsd"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ClbGWIMP, Me.LbSOILIMP, Me.Panel3, Me.LblGWIMP})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 638)
        Me.Panel2.TabIndex = 3
        '
        'ClbGWIMP
        '
        Me.ClbGWIMP.CheckOnClick = True
        Me.ClbGWIMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClbGWIMP.Location = New System.Drawing.Point(0, 24)
        Me.ClbGWIMP.Name = "ClbGWIMP"
        Me.ClbGWIMP.Size = New System.Drawing.Size(176, 454)
        Me.ClbGWIMP.TabIndex = 1
        '
        'LbSOILIMP
        '
        Me.LbSOILIMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbSOILIMP.Location = New System.Drawing.Point(0, 24)
        Me.LbSOILIMP.Name = "LbSOILIMP"
        Me.LbSOILIMP.Size = New System.Drawing.Size(176, 446)
        Me.LbSOILIMP.TabIndex = 2
        Me.LbSOILIMP.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 478)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(176, 160)
        Me.Panel3.TabIndex = 3
        '
        'LblGWIMP
        '
        Me.LblGWIMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblGWIMP.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblGWIMP.Name = "LblGWIMP"
        Me.LblGWIMP.Size = New System.Drawing.Size(176, 24)
        Me.LblGWIMP.TabIndex = 0
        Me.LblGWIMP.Text = "Chart Data Options"
        Me.LblGWIMP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter1.Location = New System.Drawing.Point(176, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 638)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'VleachOutputGraph
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 638)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.Splitter1, Me.Panel2})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VleachOutputGraph"
        Me.Text = "Graphical Output"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XmlSchemaVleachOutput11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents LbSOILIMP As System.Windows.Forms.ListBox
    Friend WithEvents ClbGWIMP As System.Windows.Forms.CheckedListBox
    Friend WithEvents LblGWIMP As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Chart1 As SoftwareFX.ChartFX.Chart
    Friend WithEvents XmlSchemaVleachOutput11 As VleachGUI.XMLSchemaVleachOutput1
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
End Class
