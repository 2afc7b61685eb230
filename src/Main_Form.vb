''' <summary>
''' The settings window: every settings entry sets Form_Embd and shows this form, which embeds
''' that form in Main_Pnl when it loads.
''' </summary>
Public Class Main_Form
    Private Sub Main_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName
        If Form_Embd IsNot Nothing Then Shw_Embd_Form(Form_Embd, Me)
    End Sub

    Private Sub Main_Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The embedded form closes with this window, so the next one is embedded afresh.
        Prv_Embd_Form = Nothing
    End Sub
End Class
