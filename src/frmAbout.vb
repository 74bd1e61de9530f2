Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        lblVersion.Text = "Version " + F1.mstrVersion
        lblDate.Text = F1.mstrDATE

    End Sub

    Private Sub frmAbout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter (13) or Escape (27) closes this dialog; its labels never take key focus.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Or e.KeyChar = Microsoft.VisualBasic.ChrW(27) Then
            Me.Close()
        End If
    End Sub
End Class
