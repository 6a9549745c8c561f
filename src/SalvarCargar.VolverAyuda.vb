' Handles this form's two extra buttons: one closes the form, the other shows a help box
' describing the save and load configuration buttons.
Imports System.Math
Partial Public Class SalvarCargar
    Inherits System.Windows.Forms.Form

    Private Sub VolverSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolverSC.Click
        ' Only closes the form; this handler saves no configuration.
        Me.Close()
    End Sub


    Private Sub AyudaSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaSC.Click
        ' The NewLine separators put each help point on its own line.
        MsgBox("-Botón 'Salvar Configuración' salva configuración de página principal en el indice marcado. " & Microsoft.VisualBasic.ControlChars.NewLine & "-Botón 'Cargar Configuración', carga la configuración guardada en la página principal desde el indice marcado." & ControlChars.NewLine & "-El programa al iniciar, carga la configuración 1 por defecto.", MsgBoxStyle.Information, "Ayuda")
    End Sub

 
End Class
