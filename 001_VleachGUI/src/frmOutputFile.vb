Imports System.IO

''' <summary>
''' Shows the text of one model output file, read-only. MIDImainAPP finds it among its MDI
''' children by its Name.
''' </summary>
Public Class frmOutputFile
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.WordWrap = False
        '
        'frmOutputFile
        '
        Me.ClientSize = New System.Drawing.Size(600, 500)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "frmOutputFile"
        Me.Text = "Output File"
        Me.ResumeLayout(False)
    End Sub

    Public Sub showFiles(ByVal path As String)
        Me.Text = "Output File - " & path
        ' The whole file is read at once. A missing or locked file throws to the caller after the
        ' title has already changed.
        TextBox1.Text = File.ReadAllText(path)
        ' This leaves the caret at the start with nothing selected, so the view opens at the top
        ' of the file.
        TextBox1.Select(0, 0)
    End Sub
End Class
