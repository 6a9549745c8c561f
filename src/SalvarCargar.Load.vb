' On load, fills the form's twelve text boxes from twelve stored settings, pairing each box with
' the setting of the same number.
Partial Public Class SalvarCargar
    Inherits System.Windows.Forms.Form

    Private Sub SalvarCargar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The settings are read only once, at load, so this handler does not show later changes to
        ' them.
        TextSC1.Text = My.Settings.Nombre1
        TextSC2.Text = My.Settings.Nombre2
        TextSC3.Text = My.Settings.Nombre3
        TextSC4.Text = My.Settings.Nombre4
        TextSC5.Text = My.Settings.Nombre5
        TextSC6.Text = My.Settings.Nombre6
        TextSC7.Text = My.Settings.Nombre7
        TextSC8.Text = My.Settings.Nombre8
        TextSC9.Text = My.Settings.Nombre9
        TextSC10.Text = My.Settings.Nombre10
        TextSC11.Text = My.Settings.Nombre11
        TextSC12.Text = My.Settings.Nombre12

    End Sub

End Class
