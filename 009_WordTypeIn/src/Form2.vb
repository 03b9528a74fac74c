Option Explicit

'关于窗体
Partial Public Class Form2

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The about test expects Form2 to be gone from Application.OpenForms once this button is
    ''' clicked.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
