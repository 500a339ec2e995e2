''' <summary>
''' Confirms a new polygon. OK adds one through FrmPoly.addPoly, the code that already does it;
''' Cancel adds nothing.
''' </summary>
Public Class NewPolygon
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' This is kept only to reach the polygon form when OK is pressed.
    ''' </summary>
    Dim pForm As MIDImainAPP

    Public Sub New(ByVal ds As DataSet, ByVal midi As MIDImainAPP)
        MyBase.New()
        InitializeComponent()
        pForm = midi
        ' The ds argument must hold a PolyData table. The count is taken once, when the dialog is
        ' built, so three rows show "3 polygon(s)" however long the dialog stays open.
        Label1.Text = "The project has " & ds.Tables("PolyData").Rows.Count & " polygon(s). Add a new polygon?"
    End Sub

    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 32)
        Me.Button1.Location = New System.Drawing.Point(116, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.Text = "OK"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(200, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 24)
        Me.Button2.Text = "Cancel"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(292, 92)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Button2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewPolygon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Polygon"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Button1 has no DialogResult of its own, so the dialog closes only here, after addPoly has
    ''' returned; setting DialogResult on a modal form closes it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pForm.vForm.fmPoly.addPoly()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
