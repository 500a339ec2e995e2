<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MIDImainAPP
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
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.mainTabCTL = New System.Windows.Forms.TabControl
        Me.Projects = New System.Windows.Forms.TabPage
        Me.mainTR = New System.Windows.Forms.TreeView
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CurProj = New System.Windows.Forms.TabPage
        Me.actProjTREE = New System.Windows.Forms.TreeView
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.FileListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.startPanel = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.XmlSchemaProj11 = New VleachGUI.XMLSchemaProj1
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel1.SuspendLayout()
        Me.mainTabCTL.SuspendLayout()
        Me.Projects.SuspendLayout()
        Me.CurProj.SuspendLayout()
        Me.startPanel.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XmlSchemaProj11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem9, Me.MenuItem24})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem15, Me.MenuItem21, Me.MenuItem6, Me.MenuItem7, Me.MenuItem17, Me.MenuItem22, Me.MenuItem18})
        Me.MenuItem1.Text = "&File"
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "&New Project..."
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "New Empty Project in &Folder..."
        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "&Open Project File..."
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "&Save Project"
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "Save Project &As..."
        Me.MenuItem17.Index = 5
        Me.MenuItem17.Text = "&Close Project"
        Me.MenuItem22.Index = 6
        Me.MenuItem22.Text = "-"
        Me.MenuItem18.Index = 7
        Me.MenuItem18.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem20, Me.MenuItem16, Me.MenuItem23, Me.MenuItem26})
        Me.MenuItem2.Text = "&Project"
        Me.MenuItem13.Index = 0
        Me.MenuItem13.Text = "&Open Selected Project"
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "&Remove Project from List"
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "&Delete Project Files"
        Me.MenuItem23.Index = 3
        Me.MenuItem23.Text = "-"
        Me.MenuItem26.Enabled = False
        Me.MenuItem26.Index = 4
        Me.MenuItem26.Text = "Open Project &Folder"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19, Me.MenuItem25})
        Me.MenuItem9.Text = "&Model"
        Me.MenuItem19.Enabled = False
        Me.MenuItem19.Index = 0
        Me.MenuItem19.Text = "&Run VLEACH Model"
        Me.MenuItem25.Enabled = False
        Me.MenuItem25.Index = 1
        Me.MenuItem25.Text = "&Export Output File to Excel"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 3
        Me.MenuItem24.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem28, Me.MenuItem4, Me.MenuItem27, Me.MenuItem14})
        Me.MenuItem24.Text = "&Help"
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Text = "VLEACH &User Manual"
        Me.MenuItem28.Index = 1
        Me.MenuItem28.Text = "&Windows Interface Manual"
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "VLEACH &Help File"
        Me.MenuItem27.Index = 3
        Me.MenuItem27.Text = "-"
        Me.MenuItem14.Index = 4
        Me.MenuItem14.Text = "&About VLEACH"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10})
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "&New Project..."
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem29})
        Me.MenuItem29.Index = 0
        Me.MenuItem29.Text = "-"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.mainTabCTL)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 600)
        Me.Panel1.TabIndex = 0
        '
        'mainTabCTL
        '
        Me.mainTabCTL.Controls.Add(Me.Projects)
        Me.mainTabCTL.Controls.Add(Me.CurProj)
        Me.mainTabCTL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainTabCTL.ImageList = Me.ImageList1
        Me.mainTabCTL.Name = "mainTabCTL"
        Me.mainTabCTL.SelectedIndex = 0
        Me.mainTabCTL.Size = New System.Drawing.Size(240, 600)
        Me.mainTabCTL.TabIndex = 0
        Me.mainTabCTL.TabStop = False
        '
        'Projects
        '
        Me.Projects.Controls.Add(Me.Button1)
        Me.Projects.Controls.Add(Me.Label8)
        Me.Projects.Controls.Add(Me.Label6)
        Me.Projects.Controls.Add(Me.Label7)
        Me.Projects.Controls.Add(Me.Label5)
        Me.Projects.Controls.Add(Me.mainTR)
        Me.Projects.Name = "Projects"
        Me.Projects.Size = New System.Drawing.Size(232, 574)
        Me.Projects.TabIndex = 0
        Me.Projects.Text = "Projects"
        '
        'mainTR
        '
        Me.mainTR.ContextMenu = Me.ContextMenu1
        Me.mainTR.Dock = System.Windows.Forms.DockStyle.Top
        Me.mainTR.HideSelection = False
        Me.mainTR.Name = "mainTR"
        Me.mainTR.Size = New System.Drawing.Size(232, 360)
        Me.mainTR.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 368)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(224, 16)
        Me.Label5.Text = "Project Name"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 386)
        Me.Label7.Name = "Label7"
        Me.Label7.ReadOnly = True
        Me.Label7.Size = New System.Drawing.Size(224, 20)
        Me.Label7.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 412)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(224, 16)
        Me.Label6.Text = "Project Folder"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(4, 430)
        Me.Label8.Name = "Label8"
        Me.Label8.ReadOnly = True
        Me.Label8.Size = New System.Drawing.Size(224, 20)
        Me.Label8.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 458)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Open Project Folder"
        '
        'CurProj
        '
        Me.CurProj.Controls.Add(Me.FileListBox1)
        Me.CurProj.Controls.Add(Me.Label2)
        Me.CurProj.Controls.Add(Me.Label4)
        Me.CurProj.Controls.Add(Me.Splitter2)
        Me.CurProj.Controls.Add(Me.actProjTREE)
        Me.CurProj.Name = "CurProj"
        Me.CurProj.Size = New System.Drawing.Size(232, 574)
        Me.CurProj.TabIndex = 1
        Me.CurProj.Text = "Active Project"
        '
        'actProjTREE
        '
        Me.actProjTREE.ContextMenu = Me.ContextMenu2
        Me.actProjTREE.Dock = System.Windows.Forms.DockStyle.Top
        Me.actProjTREE.HideSelection = False
        Me.actProjTREE.Name = "actProjTREE"
        Me.actProjTREE.Size = New System.Drawing.Size(232, 300)
        Me.actProjTREE.TabIndex = 0
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(232, 3)
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 18)
        Me.Label4.Text = "Output Files"
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 18)
        Me.Label2.Text = "Select a file to view it"
        Me.Label2.Visible = False
        '
        'FileListBox1
        '
        Me.FileListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.TabIndex = 1
        Me.FileListBox1.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(240, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 600)
        '
        'startPanel
        '
        Me.startPanel.BackColor = System.Drawing.SystemColors.Window
        Me.startPanel.Controls.Add(Me.Label3)
        Me.startPanel.Controls.Add(Me.Label1)
        Me.startPanel.Controls.Add(Me.PictureBox1)
        Me.startPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.startPanel.Name = "startPanel"
        Me.startPanel.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(24, 90)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(320, 240)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 36)
        Me.Label1.Text = "VLEACH"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(500, 20)
        Me.Label3.Text = "Select a project under VLEACH Projects, or start a new one from the File menu."
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Visible = False
        '
        'XmlSchemaProj11
        '
        Me.XmlSchemaProj11.DataSetName = "XMLSchemaProj1"
        Me.XmlSchemaProj11.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "VLEACH Project (*.vlh)|*.vlh|All Files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Open Project File"
        '
        'MIDImainAPP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.startPanel)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "MIDImainAPP"
        Me.Text = "VLEACH"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.mainTabCTL.ResumeLayout(False)
        Me.Projects.ResumeLayout(False)
        Me.Projects.PerformLayout()
        Me.CurProj.ResumeLayout(False)
        Me.startPanel.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XmlSchemaProj11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents XmlSchemaProj11 As VleachGUI.XMLSchemaProj1
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents Label8 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents actProjTREE As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem

    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents startPanel As System.Windows.Forms.Panel
    Friend WithEvents mainTabCTL As System.Windows.Forms.TabControl
    Friend WithEvents CurProj As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Projects As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mainTR As System.Windows.Forms.TreeView
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Label7 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileListBox1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
End Class
