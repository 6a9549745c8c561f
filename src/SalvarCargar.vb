' Defines a Windows Forms window with twelve radio buttons, twelve numbered text boxes, labels, a
' picture box and four buttons. Each control field is declared WithEvents, so methods in this
' class can bind to its events with Handles clauses. The constructor builds the controls, and
' Dispose releases the components container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SalvarCargar
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls directly, not only through
    ''' this form's methods.
    ''' </summary>
    Friend WithEvents LabelI As System.Windows.Forms.Label
    Friend WithEvents LabelNC As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelM As System.Windows.Forms.Label
    Friend WithEvents RadioBSCM5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM12 As System.Windows.Forms.RadioButton
    Friend WithEvents Labeli1 As System.Windows.Forms.Label
    Friend WithEvents Labeli2 As System.Windows.Forms.Label
    Friend WithEvents Labeli3 As System.Windows.Forms.Label
    Friend WithEvents Labeli4 As System.Windows.Forms.Label
    Friend WithEvents Labeli5 As System.Windows.Forms.Label
    Friend WithEvents Labeli6 As System.Windows.Forms.Label
    Friend WithEvents Labeli7 As System.Windows.Forms.Label
    Friend WithEvents Labeli8 As System.Windows.Forms.Label
    Friend WithEvents Labeli9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CargarSCCC As System.Windows.Forms.Button
    Friend WithEvents SalvarSCSC As System.Windows.Forms.Button
    Friend WithEvents VolverSC As System.Windows.Forms.Button
    Friend WithEvents RadioBSCM1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBSCM3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextSC12 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC11 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC10 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC9 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC8 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC7 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC6 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC5 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC4 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC3 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC2 As System.Windows.Forms.TextBox
    Friend WithEvents TextSC1 As System.Windows.Forms.TextBox
    Friend WithEvents AyudaSC As System.Windows.Forms.Button
    Friend WithEvents RadioBSCM4 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Dim at class level makes a private instance field, and it holds Nothing until some code
    ''' assigns it.
    ''' </summary>
    Dim RadioA As String

    ''' <summary>
    ''' InitializeComponent has to run first in the constructor, because until it does every control
    ''' field is Nothing and any access to one would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not from the
            ' finalizer, and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal tears down the window handle and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
