''' <summary>
''' Shows the program's information (cProgramInfo) and closes with OK.
''' </summary>
Public Class frmAboutBox
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbProgramInfo As TextBox
    Friend WithEvents butOK As Button

    ''' <summary>
    ''' The controls are built in code; SuspendLayout and ResumeLayout batch the layout work until
    ''' all are added.
    ''' </summary>
    Public Sub New()
        Me.tbProgramInfo = New TextBox()
        Me.butOK = New Button()
        Me.SuspendLayout()
        Me.tbProgramInfo.Location = New Point(12, 12)
        Me.tbProgramInfo.Multiline = True
        Me.tbProgramInfo.Name = "tbProgramInfo"
        Me.tbProgramInfo.ReadOnly = True
        Me.tbProgramInfo.Size = New Size(360, 250)
        Me.tbProgramInfo.TabStop = False
        ' With DialogResult set, clicking OK ends a ShowDialog call and returns OK.
        Me.butOK.DialogResult = DialogResult.OK
        Me.butOK.Location = New Point(297, 272)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New Size(75, 28)
        Me.butOK.Text = "OK"
        Me.AcceptButton = Me.butOK
        ' Both AcceptButton and CancelButton point at OK, so Enter and Esc both close the form
        ' with OK.
        Me.CancelButton = Me.butOK
        Me.ClientSize = New Size(384, 312)
        Me.Controls.Add(Me.tbProgramInfo)
        Me.Controls.Add(Me.butOK)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAboutBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub frmAboutBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text is read from cProgramInfo each time the form loads, not fixed when it is
        ' constructed.
        Me.tbProgramInfo.Text = cProgramInfo
    End Sub

    Private Sub butOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOK.Click
        Me.Close()
    End Sub

End Class
