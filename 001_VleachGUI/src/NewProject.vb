''' <summary>
''' Asks for a new project's name (TextBox1) and folder (TextBox2, ending with "\"), and whether
''' it starts empty (RadioButton1) or as a copy of a baseline project (RadioButton2). The
''' baseline is picked from the projects in the list's DataSet, which fills TextBox3 (its name)
''' and TextBox4 (its folder, ending with "\").
''' </summary>
Public Class NewProject
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Items are added in row order, so list index i is row i of Tables(0); this is what lets
    ''' ListBox1_SelectedIndexChanged map a selection back to its row.
    ''' </summary>
    Dim projects As DataSet

    Public Sub New(ByVal ds As DataSet)
        MyBase.New()
        InitializeComponent()
        projects = ds
        Dim row As DataRow
        For Each row In projects.Tables(0).Rows
            ' Column 1 holds the name that is shown; a DBNull there makes CStr throw.
            ListBox1.Items.Add(CStr(row(1)))
        Next
        ' Setting this text fires TextChanged, which fills TextBox2, so the folder box already
        ' holds the default folder when the dialog opens.
        TextBox1.Text = "NewProject"
    End Sub

    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.Text = "Project Name"
        Me.TextBox1.Location = New System.Drawing.Point(120, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 20)
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.Text = "Project Folder"
        Me.TextBox2.Location = New System.Drawing.Point(120, 38)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 68)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton1.Text = "Empty project"
        Me.RadioButton2.Location = New System.Drawing.Point(12, 90)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(260, 20)
        Me.RadioButton2.Text = "Copy of a baseline project"
        Me.ListBox1.Enabled = False
        Me.ListBox1.Location = New System.Drawing.Point(30, 114)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(390, 82)
        Me.Label3.Location = New System.Drawing.Point(30, 204)
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.Text = "Baseline"
        Me.TextBox3.Location = New System.Drawing.Point(120, 202)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(300, 20)
        Me.Label4.Location = New System.Drawing.Point(30, 230)
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.Text = "Baseline Folder"
        Me.TextBox4.Location = New System.Drawing.Point(120, 228)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(300, 20)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(264, 260)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.Text = "OK"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(345, 260)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 24)
        Me.Button2.Text = "Cancel"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(436, 296)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.TextBox4, Me.Label4, Me.TextBox3, Me.Label3, Me.ListBox1, Me.RadioButton2, Me.RadioButton1, Me.TextBox2, Me.Label2, Me.TextBox1, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewProject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New VLEACH Project"
        Me.ResumeLayout(False)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The folder is rebuilt on every change to the name, so a folder typed by hand is
        ' overwritten. For example, the name Site2 gives StartupPath & "\Projects\Site2\".
        TextBox2.Text = Application.StartupPath & "\Projects\" & TextBox1.Text & "\"
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ListBox1.Enabled = RadioButton2.Checked
        ' Choosing the copy option with nothing selected picks the first project, so the baseline
        ' boxes fill at once; if the list is empty, they stay blank.
        If RadioButton2.Checked And ListBox1.SelectedIndex < 0 And ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim row As DataRow = projects.Tables(0).Rows(ListBox1.SelectedIndex)
        TextBox3.Text = CStr(row(1))
        ' Column 2 holds the folder. A missing trailing "\" is added, so "C:\P\Base" becomes
        ' "C:\P\Base\", matching the form TextBox2 uses.
        TextBox4.Text = CStr(row(2))
        If Not TextBox4.Text.EndsWith("\") Then TextBox4.Text &= "\"
    End Sub
End Class
