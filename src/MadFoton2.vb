' Drives a stepper motor through a serial-connected Arduino for photo stacking, and fires the
' camera between moves either with a simulated function-key press or with serial commands.
' BtnConectar opens the port, and its caption ("Conectar"/"Desconectar") is the connection state
' that every other handler reads before writing. MoverPos_Click and Procesar_Click step the motor
' by sending the phase letters a–d in rotating order, and the field M carries the last letter
' across calls. Their busy loops pump messages with DoEvents, so the stop buttons can set the flag
' P that the loops check before each step. The KeyDown handlers recompute the depth, step-count,
' total-travel and photo-count boxes from each other.
Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' A single form holds all state, in fields and in control values, and everything runs on the UI
''' thread. Long operations stay responsive only through the DoEvents calls inside their loops.
''' </summary>
Public Class MadFoton2
    '-------------------COM----------------------------------
    Private StrbufferEntrada, StrbufferSalida As String

    '-----------------------datos------------
    'En mm= Pasos x Incremento dado por paso en mm.
    'Posición = Pasos por movimiento.
    Dim P As Single
    ''' <summary>
    ''' Holds the last phase letter sent. Each step moves it one place round the cycle, forward
    ''' a→b→c→d→a or backward a→d→c→b→a, so the next move, jog or batch, continues from the coil the
    ''' motor is on.
    ''' </summary>
    Dim M As String        'Letra que apunta a que puerto mover el motor.
    ''' <summary>
    ''' Working values for TextmmP_KeyDown: step count, mm per step, depth, photo count, total
    ''' travel and the recomputed photo count.
    ''' </summary>
    Dim t1, t2, t3, t8, t4, Label17N As Single
    ''' <summary>
    ''' Working values for TextNP_KeyDown, kept as Decimal so multiplication and rounding keep exact
    ''' decimal digits.
    ''' </summary>
    Dim t1NP, t2NP, t3NP, t8NP, t4NP, Label17NNP As Decimal 'Para solapamientos en oficinas.
    ''' <summary>
    ''' Working values for TextDmm_KeyDown: depth, mm per step, photo count, the derived step count,
    ''' total travel and photo count.
    ''' </summary>
    Dim t1Dmm, t2Dmm, t3Dmm, t8Dmm, t4Dmm, Label17NDmm As Decimal 'Para Desplazaiento en mm.
    ''' <summary>
    ''' Working values for TextDT_KeyDown, which starts from the total travel.
    ''' </summary>
    Dim t1DT, t2DT, t3DT, t8DT, t4DT, Label17NDT As Decimal 'Para el Desplazamiento Total.
    ''' <summary>
    ''' Working values for ButtonS_Click, which cuts depth, step count and total travel by 20% each.
    ''' </summary>
    Dim t1S, t2S, t3S, t8S, t4S, Label17NS As Decimal 'Para el Desplazamiento y solapamiento .
    ''' <summary>
    ''' C20 holds the 20% amount removed from each value in turn; la20 holds the photo count
    ''' recomputed after the cut.
    ''' </summary>
    Dim la20, C20 As Decimal
    ''' <summary>
    ''' Step count for Procesar_Click, held as Decimal so that n Mod 1 can tell a whole number from
    ''' a fractional one.
    ''' </summary>
    Dim n As Decimal

    '-------------------------------------------------MODO DE DISPARO-------------------------------------------------------

    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As IntPtr)
    ''' <summary>
    ''' Passed as dwFlags for the release half of a synthetic keystroke; zero in the same position
    ''' means a press.
    ''' </summary>
    Private Const KEYEVENTF_KEYUP = &H2
    Private Const KEYEVENTF_EXTENDEDKEY = &H1

    ''' <summary>
    ''' Synthesises a full keystroke (press, then release) at the system input level, so it reaches
    ''' whichever window has keyboard focus at that moment, not necessarily this form.
    ''' </summary>
    Public Sub Pulsar_Tecla(ByVal Tecla As Long)
        ' Keys.F7 through Keys.F12 are below 256, so CByte accepts them; a Keys value carrying
        ' modifier bits would exceed a byte and throw an overflow.
        keybd_event(CByte(Tecla), 0, 0, 0)
        ' Without this release event the target window would see the key as held down.
        keybd_event(CByte(Tecla), 0, KEYEVENTF_KEYUP, 0)
    End Sub

    '--------------------------------------------------COLOR Barra Progreso------------------------------------------------------

    Public Enum ProgressBarColor : Green = &H1 : Red = &H2 : Yellow = &H3 : End Enum
    ''' <summary>
    ''' Recolours a native progress bar by sending a window message to its handle, with the enum
    ''' value (1, 2 or 3) as wParam. Procesar uses green at the start and yellow on a normal finish;
    ''' Abortar uses red.
    ''' </summary>
    Private Shared Sub ChangeProgBarColor(ProgressBar_name As ProgressBar, ProgressBar_Color As ProgressBarColor)
        ' Reading Handle creates the native control if it doesn't exist yet, so the message always
        ' has a real window to go to.
        SendMessage(ProgressBar_name.Handle, &H410, ProgressBar_Color, 0)
    End Sub

    ''' <summary>
    ''' Win32 SendMessage declared with Integer wParam and lParam, which matches how
    ''' ChangeProgBarColor passes the enum and zero.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Int32
    End Function

    '-------------------------------------------------------LOAD FORMULARIO-----------------------------------------------------

    Private Sub MadFoton2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-----------------------------Centrar Formulario--------------------------

        Top = (Screen.PrimaryScreen.WorkingArea.Height - Height) / 2
        ' Centring uses WorkingArea, which leaves out the taskbar, so the form lands in the middle
        ' of the usable desktop.
        Left = (Screen.PrimaryScreen.WorkingArea.Width - Width) / 2

        '------------------------------Textos Entrada y Salida--------------------

        StrbufferEntrada = ""
        ' Both buffers start empty; StrbufferSalida is then overwritten with each command just
        ' before it is written to the port.
        StrbufferSalida = ""

        '----------BOTON SOLO SE ACTIVA CON COM DETECTADO-------------------------------------------

        BtnConectar.Enabled = False
        ''-------------------------TARECK BAR VELOCIDAD DEL MOTOR-------------------------

        LabelV.Text = TrackBarV.Value

        '-----------------------------------------Modo de Disparo-------------------------

        ComboDisparo.Text = ComboDisparo.Items(0)
        ' Item 2 is the default trigger key, which Procesar maps by index to F8; the saved setting
        ' loaded below can replace it.
        ComboTecla.Text = ComboTecla.Items(2)

        ' Starting at "d" means the first forward step sends "a" and the first backward step sends
        ' "c".
        M = "d"     'Da valor inicial al motor.

        '-------------------------------Carga de ToolTip-----------------------------------------------------------

        Tip()

        '------------PESTAÑA PUERTOS---------------------
        CboPuertos.Text = My.Settings.CboPuertos1
        ' Assigning CheckHAd fires its CheckedChanged handler, which sets CheckHAt to the opposite
        ' value, so the saved direction restores both boxes.
        CheckHAd.Checked = My.Settings.CheckHAd1
        TextNP.Text = My.Settings.TextNP1
        TextmmP.Text = My.Settings.TextmmP1
        TextDmm.Text = My.Settings.TextDmm1
        TextDT.Text = My.Settings.TextDT1
        ' LabelV is restored from its own setting, so the speed shown can differ from the trackbar
        ' until the user scrolls it.
        LabelV.Text = My.Settings.LabelV1

        ' An empty saved value would fail when converted to the integer TrackBar.Value on the line
        ' that follows.
        If My.Settings.TrackBarV1 = "" Then
            My.Settings.TrackBarV1 = "10" 'Evita que de error si esta vacio el documento configuración.
        End If
        ' The string is converted to Integer here; the number must also lie within the trackbar's
        ' Minimum–Maximum range, or the assignment throws.
        TrackBarV.Value = My.Settings.TrackBarV1

        'PESTAÑA DISPARO
        Checktf.Checked = My.Settings.Checktf1
        Textnft.Text = My.Settings.Textnft1
        ' The saved trigger mode replaces the default chosen above; the mode handler then shows or
        ' hides the key and delay controls to match.
        ComboDisparo.Text = My.Settings.ComboDisparo1
        ComboTecla.Text = My.Settings.ComboTecla1
        Checkesp.Checked = My.Settings.Checkesp1
        Textted.Text = My.Settings.Textted1
        Texttpf.Text = My.Settings.Texttpf1
        Texttaf.Text = My.Settings.Texttaf1
    End Sub

    '-------------------------------------------------------ToolTip------------------------------------------------------------------------------------------

    Sub Tip()
        ' Tip is called once from Load; each SetToolTip call replaces any earlier text for the
        ' same control.
        ToolTip1.SetToolTip(BtnBuscarPuertos, "Buscar Puertos")
        ToolTip1.SetToolTip(CboPuertos, "Puertos Encontrados")
        ToolTip1.SetToolTip(BtnConectar, "Conectar/desconectar Puerto")
        ToolTip1.SetToolTip(BSaCa, "Abre ventana para cargar/salvar configuración.")

        ToolTip1.SetToolTip(TextNP, "Nº de pasos entre fotogramas ")
        ToolTip1.SetToolTip(TextmmP, "Especifico de cada Motor, cantidad de movimiento por Paso")
        ToolTip1.SetToolTip(TextDmm, "Profundidad de campo minima, Multiplicación del nº de pasos y del movimiento por paso.")
        ToolTip1.SetToolTip(TextDT, "Multiplicación del nº de fotogramas y del desplazamiento de cada uno, da el desp. total de todos los disparos.")
        ToolTip1.SetToolTip(ButtonS, "Cambia el valor del desplazamiento restando el 20% de solapamiento entre fotos.")

        ToolTip1.SetToolTip(TrackBarV, "Cambio de Velocidad del Motor")

        ToolTip1.SetToolTip(Textmp, "Nº de pasos para situar el motor.")
        ToolTip1.SetToolTip(Textpp, "Posición teorica (referencia).")
        ToolTip1.SetToolTip(MoverPos, "Mover el motor segun Nº de pasos dados.")
        ToolTip1.SetToolTip(Pmover, "Parar movimiento de situación.")
        ToolTip1.SetToolTip(Buttonbp, "Pone a 0 la posición.")

        ToolTip1.SetToolTip(Textnft, "Nº de fotos a sacar.")
        ToolTip1.SetToolTip(LabelNR, "Nº de fotos recomendadas.")
        ' Index 0 of ComboDisparo is the key-press mode and index 1 is the serial trigger,
        ' matching the cases in ComboDisparo_SelectedIndexChanged.
        ToolTip1.SetToolTip(ComboDisparo, "Elección del modo de disparo, pulsación de tecla o a traves de Arduino (salida 6).")
        ToolTip1.SetToolTip(Textted, "Temporización entre levantamiento de espejo y foto.")
        ToolTip1.SetToolTip(Texttpf, "Tiempo Posterior a Foto")
        ToolTip1.SetToolTip(Texttaf, "Tiempo Anterior a Foto")
        ToolTip1.SetToolTip(TextBoxfr, "Fotos Realizadas en la secuencia.")
        ToolTip1.SetToolTip(Buttonbfr, "Pone a 0 contador de Fotos Realizadas.")

        ToolTip1.SetToolTip(Procesar, "Ejecutar el proceso total, pausa-foto-pausa-movimiento-pausa-foto...")
        ToolTip1.SetToolTip(Abortar, "Parar Proceso total.")
        ToolTip1.SetToolTip(Salir, "Salir de la Aplicación.")
    End Sub

    '--------------------------------------------------------------COM-------------------------------------------------------

    Private Sub BtnBuscarPuertos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarPuertos.Click
        ' The current selection is remembered before the list is cleared, so it can be restored if
        ' the port still exists.
        Dim PuertoExistente = CboPuertos.Text
        Dim PuertoInicial = CboPuertos.Text
        CboPuertos.Items.Clear()
        ' Lists the serial port names the system reports at this moment; a device plugged in later
        ' needs another search.
        For Each ComNum As String In My.Computer.Ports.SerialPortNames
            CboPuertos.Items.Add(ComNum)
        Next
        If CboPuertos.Items.Count > 0 Then
            ' Defaults to the first port found; the loop below replaces it with the earlier choice
            ' if that name is still present.
            CboPuertos.Text = CboPuertos.Items(0)
            BtnConectar.Enabled = True
            For Each item As String In CboPuertos.Items
                If item = PuertoExistente Then
                    CboPuertos.Text = PuertoExistente
                End If
            Next
            ' Example: with COM3 selected and only COM1 and COM4 found, the box ends on COM1 and
            ' the warning is shown.
            If PuertoInicial <> CboPuertos.Text Then
                MessageBox.Show("Puerto preseleccionado no encontrado")
            End If
        Else
            MessageBox.Show("Ningún Puerto Encontrado")
            ' With no ports listed, connecting is disabled so no handler can try to open an empty
            ' port name.
            BtnConectar.Enabled = False
            CboPuertos.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the port. The caption doubles as the connection flag that MoverPos, Procesar and
    ''' Salir compare against "Desconectar".
    ''' </summary>
    Private Sub BtnConectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConectar.Click
        If BtnConectar.Text = "Conectar" Then
            Try
                With SpPuertos
                    ' The device must use the same settings: 9600 baud, 8 data bits, no parity,
                    ' with the stop bits left at their default.
                    .BaudRate = 9600 '<--- velocidad en baudios 9600
                    .DataBits = 8 '<--- Tamaño del número de DataBits que se están utilizando
                    .Parity = Parity.None  '<--- Se selecciono None, pero si tuvieran convinado con otro que incluya paridad puede modificarla
                    .PortName = CboPuertos.Text
                    ' Open throws if the port is busy or gone; the catch shows the message and the
                    ' caption stays "Conectar".
                    .Open()
                End With
                ' The caption changes only after Open succeeds, so "Desconectar" always means an
                ' open port.
                BtnConectar.Text = "Desconectar"
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        ElseIf BtnConectar.Text = "Desconectar" Then
            BtnConectar.Text = "Conectar"
            ' The caption is switched first, so every later handler treats the link as closed.
            SpPuertos.Close()
        End If
    End Sub

    '--------------------------------Recibe los datos de entrada-----------------------------

    Private Sub DatoRecibido(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SpPuertos.DataReceived

    End Sub

    '---------------------------------Botón de Fin de Programa-----------------------------------------

    Private Sub Salir_Click(sender As Object, e As EventArgs) Handles Salir.Click
        ' The stop command is sent only while connected, since writing to a closed port throws.
        If BtnConectar.Text = "Desconectar" Then
            StrbufferSalida = "p"               'El caracter 'p' causa que se apague el motor.
            SpPuertos.Write(StrbufferSalida)
            SpPuertos.Close()
        End If
        End
    End Sub

    '--------------------------------------------------------PESTAÑA MOVIMIENTO POSICIONADO---------------------------------------------------------------

    Private Sub Buttonbp_Click(sender As Object, e As EventArgs) Handles Buttonbp.Click
        ' Resets only the displayed reference count; nothing is sent to the motor.
        Textpp.Text = "0"       'pone a O la cuenta de posicionamiento del motro
    End Sub

    ''' <summary>
    ''' Forward and backward jog boxes form a pair in which exactly one is checked: checking one
    ''' clears the other, and clearing one checks the other. The nested event finds the value
    ''' already set, so the chain stops after one round.
    ''' </summary>
    Private Sub MoverHAd_CheckedChanged(sender As Object, e As EventArgs) Handles MoverHAd.CheckedChanged
        If MoverHAd.Checked = True Then
            MoverHAt.Checked = False
        Else
            MoverHAt.Checked = True
        End If
    End Sub

    Private Sub MoverHAt_CheckedChanged(sender As Object, e As EventArgs) Handles MoverHAt.CheckedChanged
        If MoverHAt.Checked = True Then
            MoverHAd.Checked = False
        Else
            MoverHAd.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The same one-of-two pairing for the batch direction that Procesar reads from CheckHAt.
    ''' </summary>
    Private Sub CheckHAd_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHAd.CheckedChanged
        If CheckHAd.Checked = True Then
            CheckHAt.Checked = False
        Else
            CheckHAt.Checked = True
        End If
    End Sub

    Private Sub CheckHAt_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHAt.CheckedChanged

        If CheckHAt.Checked = True Then
            CheckHAd.Checked = False
        Else
            CheckHAd.Checked = True
        End If

    End Sub

    '-----------------------------------------Mover al Motor segun Nº pasos-------------------------------------------------------------

    Private Sub MoverPos_Click(sender As Object, e As EventArgs) Handles MoverPos.Click
        ' Jogs the motor by the number of steps in Textmp, one phase letter per step, and updates
        ' the position in Textpp after each step. Between steps it sleeps V ms and pumps messages,
        ' so Pmover can stop it.
        Dim tp As Single
        Dim TpP As Single
        Dim V As Single
        Dim Direccion As String
        Dim i As Single

        ' Val reads the leading number and gives 0 for empty or non-numeric text, which the tp <>
        ' 0 check below rejects.
        tp = Val(Textmp.Text)       'Nº de pasos para desplazar el motor
        TpP = Val(Textpp.Text)      'Número de posición del motor
        ' Clears any earlier stop request; the string "0" converts to the Single 0.
        P = "0"
        ' Focus moves to the stop button, so a keyboard press during the move activates Pmover.
        Pmover.Focus()

        Try

            ' The trackbar value is the pause per step in milliseconds: 10 gives about 100 steps
            ' per second, and larger values move more slowly.
            V = Val(LabelV.Text)
            'Velocidad del motor enviada con el Trackbar

            If MoverHAd.Checked = True Then
                ' "y" and "x" are internal direction tags that choose which letter cycle runs
                ' below; they are not sent to the port.
                Direccion = "y"
            Else
                Direccion = "x"
            End If

            ' The caption check stands in for "port open", because BtnConectar sets it only after
            ' Open succeeds.
            If BtnConectar.Text = "Desconectar" Then
                If tp <> 0 Then

                    If Direccion = "x" Then
                        TxtDatosRecibidos.Text = "Moviendo hacia atras"
                    ElseIf Direccion = "y" Then
                        TxtDatosRecibidos.Text = "Moviendo hacia adelante"
                    End If

                    ' The indicator shows lime while the motor is stepping and goes back to red
                    ' once the stop command is written.
                    LED.FillColor = Color.Lime

                    If Direccion = "y" Then                             'Orden de actuación del motor.
                        ' Runs tp steps. Example: with M = "d", three forward steps send "a", "b",
                        ' "c", leave M at "c" and raise Textpp from 10 to 13.
                        For i = 1 To tp Step 1                          'Movimiento del motor acorde a los pasos pedidos.

                            ' The stop flag is checked at the top of every step, so a stop takes
                            ' effect before the next letter is sent.
                            If P = 1 Then : Exit For : End If

                            If M = "a" Then     'M local o inicial.
                                M = "b"
                                ' Drops any bytes still queued for output, so only the newest
                                ' phase letter is pending at the port.
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            ElseIf M = "b" Then
                                M = "c"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            ElseIf M = "c" Then
                                M = "d"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            ElseIf M = "d" Then
                                M = "a"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            End If

                            TpP = TpP + 1                           'Situar la posición del motor.
                            Textpp.Text = TpP
                            ' The sleep paces the steps; the device advances once per letter
                            ' received.
                            Thread.Sleep(V)
                            ' Without DoEvents the Pmover click would not run until the loop
                            ' ended, so the stop flag would never be seen mid-move.
                            My.Application.DoEvents()
                        Next

                    ElseIf Direccion = "x" Then
                        ' Backward steps walk the cycle in reverse. Example: from M = "c", one
                        ' step sends "b" and lowers Textpp by one.
                        For i = 1 To tp Step 1
                            If P = 1 Then : Exit For : End If        'Evita que el bucle siga actuando

                            If M = "a" Then
                                M = "d"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            ElseIf M = "d" Then
                                M = "c"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            ElseIf M = "c" Then
                                M = "b"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            ElseIf M = "b" Then
                                M = "a"
                                SpPuertos.DiscardOutBuffer()
                                StrbufferSalida = M
                                SpPuertos.Write(StrbufferSalida)
                            End If
                            ' In this direction the pause comes before the position update, the
                            ' reverse of the forward loop; the totals come out the same.
                            Thread.Sleep(V)
                            TpP = TpP - 1
                            Textpp.Text = TpP
                            My.Application.DoEvents()

                        Next

                    End If

                Else
                    ' A zero count sends no step letters, but the stop command below is still
                    ' written.
                    Textmp.Focus()
                    MessageBox.Show("Nº de pasos no puede ser Cero")
                End If

                ' "p" is sent after every jog, whether it finished, was stopped or had zero steps,
                ' so the motor is left switched off.
                SpPuertos.DiscardOutBuffer()
                StrbufferSalida = "p"
                SpPuertos.Write(StrbufferSalida)

                LED.FillColor = Color.Red
            Else
                BtnConectar.Focus()
                MessageBox.Show("Sin conexión  puerto COM.")
            End If

        Catch ex As Exception
            ' Any port error closes the port and resets the caption, so the next BtnConectar click
            ' reopens it from scratch.
            SpPuertos.Close() 'Dejar de leer el puerto serial
            TxtDatosRecibidos.Text = "Error¡"
            BtnConectar.Text = "Conectar"
            LED.FillColor = Color.Red

            MsgBox("Error, comprobar datos y Conexión")

        End Try

    End Sub

    ''' <summary>
    ''' Sets the stop flag read by the MoverPos loop and sends "p" right away, so the motor switches
    ''' off even before the loop notices the flag.
    ''' </summary>
    Private Sub Pmover_Click(sender As Object, e As EventArgs) Handles Pmover.Click
        P = 1
        Try
            StrbufferSalida = "p"       'El caracter 'p' causa que se apague el motor.
            LED.FillColor = Color.Red
            ' The first assignment and this 1 ms sleep only change the LED and the buffer; the
            ' write below is what reaches the device.
            Thread.Sleep(1)
            StrbufferSalida = "p"       'El caracter 'p' causa que se apague el motor.
            ' Writing while the port is closed throws, and the catch then resets the connection
            ' state.
            SpPuertos.Write(StrbufferSalida)

        Catch ex As Exception

            SpPuertos.Close() 'Dejar de leer el puerto serial
            TxtDatosRecibidos.Text = "Error¡"
            BtnConectar.Text = "Conectar"
            LED.FillColor = Color.Red

            MsgBox("Error, comprobar datos y Conexión")

        End Try

    End Sub

    Private Sub Textpp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Textpp.KeyPress
        ' Keys other than digits and Backspace have their character replaced, so only digits reach
        ' the box; a carriage return is marked handled, since Enter is acted on in KeyDown.
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub Textmp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Textmp.KeyPress
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub TextmmP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextmmP.KeyPress
        ' Accepts control keys, digits and a single decimal point. Typing "1.5" works, but a
        ' second "." is blocked because the text already contains one.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) _
                    AndAlso (e.KeyChar <> "." Or TextmmP.Text.Contains(".")) Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub TextDmm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextDmm.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) _
                    AndAlso (e.KeyChar <> "." Or TextDmm.Text.Contains(".")) Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub TextDT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextDT.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) _
                    AndAlso (e.KeyChar <> "." Or TextDT.Text.Contains(".")) Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub TextNP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextNP.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) _
                    AndAlso (e.KeyChar <> "" Or TextNP.Text.Contains("")) Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub Textnft_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Textnft.KeyPress
        ' The photo count, the delays and the photos-taken counter all use the same digit-only
        ' filter as Textpp.
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub Textted_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Textted.KeyPress
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub Texttpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Texttpf.KeyPress
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub Texttaf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Texttaf.KeyPress
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    Private Sub TextBoxfr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxfr.KeyPress
        If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 13 Then e.Handled = True
    End Sub

    '------------------Parar el enfoque------------------
    Dim flag As Boolean = False
    ''' <summary>
    ''' Entering the box by keyboard selects its whole text, so typing replaces the old value.
    ''' </summary>
    Private Sub Textmp_Enter1() Handles Textmp.Enter
        Textmp.SelectAll()
    End Sub

    ''' <summary>
    ''' Clearing the flag on Leave lets the next mouse click in any box select its text again.
    ''' </summary>
    Private Sub Textmp_Leave1(sender As Object, e As EventArgs) Handles Textmp.Leave
        flag = False
    End Sub

    ''' <summary>
    ''' A mouse click places the caret after Enter has selected the text, so the first MouseUp
    ''' selects everything again. The flag stops later clicks from doing it, which keeps the user's
    ''' own selection. The flag is shared by every box and is reset on each Leave.
    ''' </summary>
    Private Sub Textmp_MouseUp() Handles Textmp.MouseUp
        If flag = False Then
            Textmp.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub Textpp_Enter1() Handles Textpp.Enter
        Textpp.SelectAll()
    End Sub

    Private Sub Textpp_Leave1(sender As Object, e As EventArgs) Handles Textpp.Leave
        flag = False
    End Sub

    Private Sub Textpp_MouseUp() Handles Textpp.MouseUp
        If flag = False Then
            Textpp.SelectAll()
            flag = True
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same select-on-first-click pattern as Textmp, sharing the single flag.
    ''' </summary>
    Private Sub TextmmP_MouseUp() Handles TextmmP.MouseUp
        If flag = False Then
            TextmmP.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub TextmmP_Enter1() Handles TextmmP.Enter
        TextmmP.SelectAll()
    End Sub

    Private Sub TextmmP_Leave1(sender As Object, e As EventArgs) Handles TextmmP.Leave
        flag = False
    End Sub

    Private Sub TextDT_Enter1() Handles TextDT.Enter
        TextDT.SelectAll()
    End Sub

    Private Sub TextDT_Leave1(sender As Object, e As EventArgs) Handles TextDT.Leave
        flag = False
    End Sub

    Private Sub TextDT_MouseUp() Handles TextDT.MouseUp
        If flag = False Then
            TextDT.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub TextNP_Enter1() Handles TextNP.Enter
        TextNP.SelectAll()
    End Sub

    Private Sub TextNP_Leave1(sender As Object, e As EventArgs) Handles TextNP.Leave
        flag = False
    End Sub

    Private Sub TextNP_MouseUp() Handles TextNP.MouseUp
        If flag = False Then
            TextNP.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub Textnft_Enter1() Handles Textnft.Enter
        Textnft.SelectAll()
    End Sub

    Private Sub Textnft_Leave1(sender As Object, e As EventArgs) Handles Textnft.Leave
        flag = False
    End Sub

    Private Sub Textnft_MouseUp() Handles Textnft.MouseUp
        If flag = False Then
            Textnft.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub Textted_Enter1() Handles Textted.Enter
        Textted.SelectAll()
    End Sub

    Private Sub Textted_Leave1(sender As Object, e As EventArgs) Handles Textted.Leave
        flag = False
    End Sub

    Private Sub Textted_MouseUp() Handles Textted.MouseUp
        If flag = False Then
            Textted.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub Texttpf_Enter1() Handles Texttpf.Enter
        Texttpf.SelectAll()
    End Sub

    Private Sub Texttpf_Leave1(sender As Object, e As EventArgs) Handles Texttpf.Leave
        flag = False
    End Sub

    Private Sub Texttpf_MouseUp() Handles Texttpf.MouseUp
        If flag = False Then
            Texttpf.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub Texttaf_Enter1() Handles Texttaf.Enter
        Texttaf.SelectAll()
    End Sub

    Private Sub Texttaf_Leave1(sender As Object, e As EventArgs) Handles Texttaf.Leave
        flag = False
    End Sub

    Private Sub Texttaf_MouseUp() Handles Texttaf.MouseUp
        If flag = False Then
            Texttaf.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub TextDmm_Enter1() Handles TextDmm.Enter
        TextDmm.SelectAll()
    End Sub

    Private Sub TextDmm_Leave1(sender As Object, e As EventArgs) Handles TextDmm.Leave
        flag = False
    End Sub

    Private Sub TextDmm_MouseUp() Handles TextDmm.MouseUp
        If flag = False Then
            TextDmm.SelectAll()
            flag = True
        Else

        End If
    End Sub

    Private Sub TextBoxfr_Enter1() Handles TextBoxfr.Enter
        TextBoxfr.SelectAll()
    End Sub

    Private Sub TextBoxfr_Leave1(sender As Object, e As EventArgs) Handles TextBoxfr.Leave
        flag = False
    End Sub

    Private Sub TextBoxfr_MouseUp() Handles TextBoxfr.MouseUp
        If flag = False Then
            TextBoxfr.SelectAll()
            flag = True
        Else

        End If
    End Sub

    '------------------------------------------TAREK BAR VELOCIDAD MOTOR----------------------------------------
    Private Sub TrackBarV_Scroll(sender As Object, e As ScrollEventArgs)
        LabelV.Text = TrackBarV.Value
    End Sub

    '------------------------------------------MODO DE DISPARO--------------------------------------------

    Private Sub ComboDisparo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboDisparo.SelectedIndexChanged
        ' Index 0 shows the key chooser and hides the mirror-delay controls. Index 1 does the
        ' opposite. Procesar tells the modes apart by Checkesp.Visible.
        Select Case ComboDisparo.SelectedIndex
            Case 0
                Checkesp.Visible = False
                Textted.Visible = False
                Labelted.Visible = False
                labelTecla.Visible = True
                ComboTecla.Visible = True

            Case 1
                ' Checking Checkesp here fires its handler, which also shows the delay box and its
                ' label.
                Checkesp.Checked = True
                Checkesp.Visible = True
                Textted.Visible = True
                Labelted.Visible = True
                labelTecla.Visible = False
                ComboTecla.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Keeps the label in step with the trackbar; MoverPos and Procesar read the speed from LabelV,
    ''' not from the trackbar.
    ''' </summary>
    Private Sub TrackBarV_Scroll(sender As Object, e As EventArgs) Handles TrackBarV.Scroll
        LabelV.Text = TrackBarV.Value
    End Sub

    '--------------------------------------------------CALCULO DEL NUMERO DE FOTOGRAMAS------------------------------------------

    Private Sub TextDmm_KeyDown(sender As Object, e As KeyEventArgs) Handles TextDmm.KeyDown
        ' Pressing Enter in the depth box derives the step count, the total travel and the photo
        ' count from depth, mm per step and the photo count in Textnft.
        If e.KeyCode = Keys.Enter Then
            If TextmmP.Text <> "0" And TextmmP.Text <> "" Then
                If TextDmm.Text <> "0" And TextDmm.Text <> "" Then ' Calculo del Numero de imágenes a partir de la profundidad de campo.
                    t1Dmm = Val(TextDmm.Text)
                    t2Dmm = Val(TextmmP.Text)
                    t3Dmm = Val(Textnft.Text)
                    ' Example: depth 0.5 and 0.01 mm per step give 50 steps, rounded to 3
                    ' decimals.
                    t4Dmm = t1Dmm / t2Dmm
                    t4Dmm = Math.Round(t4Dmm, 3)
                    TextNP.Text = t4Dmm
                    ' The number is converted to text with the current culture, which may use a
                    ' comma; Val only reads "." as a decimal point, so the comma is replaced for
                    ' later reads.
                    TextNP.Text = Replace(TextNP.Text, ",", ".")
                Else
                    TextDmm.Focus()
                    MsgBox("Falta Desplazamiento (mm)")
                    Exit Sub
                End If
                ' Example: 0.5 mm times 20 photos gives 10 mm of total travel; an empty photo box
                ' gives 0.
                t8Dmm = t1Dmm * t3Dmm 'Calculo del desplazamiento total 
                t8Dmm = Math.Round(t8Dmm, 3)
                TextDT.Text = t8Dmm
                TextDT.Text = Replace(TextDT.Text, ",", ".")

                ' Total travel divided by depth gives back the photo count used above: 10 / 0.5 =
                ' 20.
                Label17NDmm = t8Dmm / t1Dmm 'Calculo del Número de disparos 
                Label17NDmm = Math.Round(Label17NDmm, 1)
                LabelNR.Text = Label17NDmm
                LabelNR.Text = Replace(LabelNR.Text, ",", ".")
            Else
                TextmmP.Focus()
                MsgBox("Falta milimetros por paso")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the mm-per-step box derives depth from step count times mm per step, then
    ''' total travel and the photo count, using Single arithmetic.
    ''' </summary>
    Private Sub TextmmP_KeyDown(sender As Object, e As KeyEventArgs) Handles TextmmP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TextmmP.Text <> "0" And TextmmP.Text <> "" Then
                If TextNP.Text <> "0" And TextNP.Text <> "" Then
                    t1 = Val(TextNP.Text)
                    t2 = Val(TextmmP.Text)
                    ' Example: 50 steps times 0.01 mm gives a depth of 0.5 mm.
                    t3 = t1 * t2 'Calculo de la Profundidad de Campo a partir de la multiplicación del nº de Pasos y los m.m que realiza el motor por paso.
                    t3 = Math.Round(t3, 3)
                    TextDmm.Text = t3
                    TextDmm.Text = Replace(TextDmm.Text, ",", ".")
                Else
                    TextNP.Focus()
                    MsgBox("Falta Nº de pasos")
                    Exit Sub
                End If
                ' An empty or zero photo box makes the total travel 0 and the photo count 0.
                t4 = Val(Textnft.Text)
                t8 = t3 * t4 'Calculo del DESPLAZAMIENTO TOTAL a partir de la multiplicación de la Profundidad de campo por el numero de fotogramas o disparos.
                t8 = Math.Round(t8, 3)
                TextDT.Text = t8
                TextDT.Text = Replace(TextDT.Text, ",", ".")

                ' Example: 10 mm divided by 0.5 mm gives 20.0, rounded to one decimal.
                Label17N = t8 / t3 'Numero de disparos necesarios en la captura  a partir del cociente del DESPLAZAMIENTO TOTAL y Profundidad de campo.
                Label17N = Math.Round(Label17N, 1)
                LabelNR.Text = Label17N
                LabelNR.Text = Replace(LabelNR.Text, ",", ".")
            Else
                TextmmP.Focus()
                MsgBox("Falta milimetros por paso")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the step-count box recomputes depth and, if a photo count is present,
    ''' total travel and the photo count. Here Decimal arithmetic is used.
    ''' </summary>
    Private Sub TextNP_KeyDown(sender As Object, e As KeyEventArgs) Handles TextNP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TextNP.Text <> "0" And TextNP.Text <> "" Then
                If TextmmP.Text <> "0" And TextmmP.Text <> "" Then
                    t3NP = Val(TextNP.Text)
                    t2NP = Val(TextmmP.Text)
                    ' Example: 40 steps times 0.01 mm gives 0.4 mm.
                    t1NP = t3NP * t2NP
                    t1NP = Math.Round(t1NP, 3)
                    TextDmm.Text = t1NP
                    TextDmm.Text = Replace(TextDmm.Text, ",", ".")
                Else
                    TextmmP.Focus()
                    MsgBox("Falta milimetros por paso")
                    Exit Sub
                End If
                ' Total travel is updated only when a photo count is given; otherwise the earlier
                ' travel value stays.
                If Textnft.Text <> "0" And Textnft.Text <> "" Then
                    t4NP = Val(Textnft.Text)
                    t8NP = t1NP * t4NP
                    t8NP = Math.Round(t8NP, 3)
                    TextDT.Text = t8NP
                    TextDT.Text = Replace(TextDT.Text, ",", ".")

                    Label17NNP = t8NP / t1NP
                    Label17NNP = Math.Round(Label17NNP, 1)
                    LabelNR.Text = Label17NNP
                    LabelNR.Text = Replace(LabelNR.Text, ",", ".")
                Else
                    TextmmP.Focus()
                    MsgBox("Sin Nº aproximado de Fotos")
                End If
            Else
                TextNP.Focus()
                MsgBox("Falta Nº pasos")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the total-travel box derives the step count from depth and mm per step,
    ''' then the photo count from total travel over depth.
    ''' </summary>
    Private Sub TextDT_KeyDown(sender As Object, e As KeyEventArgs) Handles TextDT.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TextDT.Text <> "0" And TextDT.Text <> "" Then
                If TextDmm.Text <> "0" And TextDmm.Text <> "" Then
                    If TextmmP.Text <> "0" And TextmmP.Text <> "" Then
                        t1DT = Val(TextDmm.Text)
                        t2DT = Val(TextmmP.Text)
                        ' Example: 0.4 mm depth at 0.01 mm per step gives 40 steps.
                        t3DT = t1DT / t2DT
                        t3DT = Math.Round(t3DT, 3)
                        TextNP.Text = t3DT
                        TextNP.Text = Replace(TextNP.Text, ",", ".")
                    Else
                        TextmmP.Focus()
                        MsgBox("Falta milimetros por paso")
                    End If
                Else
                    ' Only a missing depth ends the handler early. A missing mm-per-step value
                    ' still lets the photo count below be computed.
                    TextDmm.Focus()
                    MsgBox("Falta mm de Desplazamiento")
                    Exit Sub
                End If
                t8DT = Val(TextDT.Text)
                t1DT = Val(TextDmm.Text)
                Label17NDT = t8DT / t1DT
                ' Rounded to a whole photo. Example: 10 mm over 0.4 mm gives 25. No decimal
                ' separator appears, so no comma replacement is needed.
                Label17NDT = Math.Round(Label17NDT, 0)
                LabelNR.Text = Label17NDT
            Else
                TextDT.Focus()
                MsgBox("Falta Desplazamiento total")
            End If
        End If
    End Sub

    '--------------------------------------------Proceso disparo fotográfico-----------------------------------------------

    '-------------------------------------------------Boton ABORTAR-------------------------------------------------------

    Private Sub Abortar_Click(sender As Object, e As EventArgs) Handles Abortar.Click
        ' Sets the stop flag that Procesar checks before each photo and each step, turns the bar
        ' red and sends "p" at once. Because P stays 1, Procesar skips its yellow finish colour.
        P = 1
        Try
            StrbufferSalida = "p"       'El caracter 'p' causa que se apague el motor
            LED.FillColor = Color.Red
            ChangeProgBarColor(ProgressBar1, ProgressBarColor.Red)
            Thread.Sleep(1)
            StrbufferSalida = "p"       'El caracter 'p' causa que se apague el motor.
            SpPuertos.Write(StrbufferSalida)
        Catch ex As Exception
            SpPuertos.Close()
            TxtDatosRecibidos.Text = "Error¡"
            BtnConectar.Text = "Conectar"
            LED.FillColor = Color.Red
            MsgBox("Error, comprobar datos y Conexión")
        End Try
    End Sub

    '-----------------------------------BOTÓN PROCESAR-----------------------------------------------
    '------------------------------------FUNCION Y NOMBRE DEL PROGRAMA-----------------------------

    Private Sub Procesar_Click(sender As Object, e As EventArgs) Handles Procesar.Click
        ' Runs the stacking batch. For each of nft photos it waits, triggers the camera if
        ' enabled, waits again, moves nf steps and sends "p". It updates the photos-taken counter
        ' and the progress bar, and pumps messages so Abortar can interrupt it.
        Dim Direccion As Single
        Dim TpP As Single
        Dim V As Single
        Dim i As Single
        Dim nf As Single
        Dim nft As Single
        Dim tpsd As Single
        Dim Tiemporet As Single
        Dim tpdp As Single
        Dim fr As Single
        Dim C1 As Object
        Dim esp As Single
        Dim Porcent As Single

        '---------------------------------TOMA DE FOTOS AUTOMÁTICA--------------------------------------------------------------------------
        'Arranca el foco es perder hasta que se le devuelva con el Mouse


        esp = Val(TextBoxfr.Text)           'valor para contar las fotos realizadas.
        ' Green marks a running batch; Abortar turns it red and a normal finish turns it yellow.
        ChangeProgBarColor(ProgressBar1, ProgressBarColor.Green)  'La barra de progreso marcada en verde.
        C1 = ComboTecla.Text
        ' Focus moves to Abortar, so a keyboard press during the batch activates the stop.
        Abortar.Focus()                     'Deja el foco en el ABORTAR por cambiar el click desde el mouse a empezar el proceso con la tecla enter.

        Try
            ' Maps the chooser position to a key name: 0→F6, 1→F7 and so on up to 6→F12. With
            ' nothing selected, C1 keeps the chooser text from above.
            Select Case ComboTecla.SelectedIndex
                Case 0
                    C1 = "F6"
                Case 1
                    C1 = "F7"
                Case 2
                    C1 = "F8"
                Case 3
                    C1 = "F9"
                Case 4
                    C1 = "F10"
                Case 5
                    C1 = "F11"
                Case 6
                    C1 = "F12"
            End Select

            nft = Val(Textnft.Text)                 'Nº de fotos total que se van a realizar.
            ' The bar's Maximum is the photo count, and it steps by one per photo taken. Example:
            ' 20 photos means each photo adds 5% of the bar.
            ProgressBar1.Maximum = nft
            ProgressBar1.Value = 0
            Porcent = ProgressBar1.Value
            porcentaje.Text = CDbl(Porcent / nft).ToString()
            ' A zero count only warns; the For loop below then runs no frames, but the final stop
            ' command is still sent.
            If nft = "0" Then MessageBox.Show("Nº de Fotogramas =0")

            ' nf is the number of steps between frames; n holds the same value as Decimal for the
            ' whole-number check.
            nf = Val(TextNP.Text)          'Nº de pasos para que saque una foto.
            n = Val(TextNP.Text)
            TpP = Val(Textpp.Text)         'Número de pasos para el primer posicionamiento antes del proceso.
            ' Clears any stop left by an earlier Abortar or Pmover, so a new batch can run.
            P = "0"  'Bandera (En Foto 0 1 para no repetirse)
            ' The delay boxes are in seconds and Thread.Sleep takes milliseconds: 2 becomes 2000.
            tpsd = Val(Texttaf.Text) * 1000      'Tiempo anterior foto
            tpdp = Val(Texttpf.Text) * 1000      'Pausa tras foto
            ' Speed comes from the label, the same milliseconds-per-step pause that the jog uses.
            V = LabelV.Text         'Velocidad del motor enviada con el Trackbar
            Tiemporet = Val(Textted.Text) * 1000  'Tiempo para el retardo antes del disparo

            If BtnConectar.Text = "Desconectar" Then

                ' Rejects a fractional step count. Example: 40.5 Mod 1 is 0.5, so the batch is
                ' refused with the "must be whole" message.
                If (n Mod 1 = 0) Then

                    ' Direccion is a Single here; the strings "1" and "2" convert to numbers, and
                    ' the comparisons below compare numbers.
                    If CheckHAt.Checked Then      '#Direccion de Movimiento de las ruedas "1" hacia atraz o "2" hacia adelante.
                        Direccion = "1"
                    Else
                        Direccion = "2"
                    End If

                    If nf <> 0 Then

                        If Direccion = "1" Then
                            TxtDatosRecibidos.Text = "Moviendo hacia atras"
                        ElseIf Direccion = "2" Then
                            TxtDatosRecibidos.Text = "Moviendo hacia adelante"
                        End If

                        '------------------------------------------TOMA DE FOTOS AUTOMÁTICA-----------------------
                        For fr = 1 To nft Step 1

                            ' The stop flag is checked before each frame, so an abort during the
                            ' wait or the move ends the batch at the next check.
                            If P = 1 Then : Exit For : End If
                            'Evita que el bucle siga actuando

                            Thread.Sleep(tpsd)             '#Tiempo de espera previo a la foto
                            My.Application.DoEvents()

                            ' With Checktf cleared, no photo is triggered and the batch only waits
                            ' and moves.
                            If Checktf.Checked = True Then       'Si no la esta marcada pasa de esto y solo realiza el movimiento

                                ' An invisible Checkesp means the key-press trigger mode chosen at
                                ' ComboDisparo index 0.
                                If Checkesp.Visible = False Then
                                    'CONFIGURACION DISPARADOR SOLO PULSACION DE TECLA
                                    If C1 <> "" Then
                                        ' The counter text and 1 are added as numbers. It carries
                                        ' on from whatever value the box holds until Buttonbfr
                                        ' resets it.
                                        TextBoxfr.Text = TextBoxfr.Text + 1
                                        ProgressBar1.Increment(1)      'Aumenta la barra en 1 al ejecutar esta parte del programa.
                                        Porcent = ProgressBar1.Value
                                        ' Example: 3 photos of 20 shows "15.0%".
                                        porcentaje.Text = CDbl(Porcent / nft).ToString("0.0%")

                                        If C1 = "F6" Then
                                            ' SendKeys goes to the active window, so the capture
                                            ' program must have focus when F6 fires.
                                            SendKeys.Send("{F6}")    'Pula la tecla, aqui el problema viene si no tenemos activo la aplicación
                                            'al que se lo envia.
                                        ElseIf C1 = "F7" Then
                                            Pulsar_Tecla(Keys.F7)        'Pula la tecla, es la apropiada, aunque se puede usar la anterior.
                                        ElseIf C1 = "F8" Then
                                            Pulsar_Tecla(Keys.F8)
                                        ElseIf C1 = "F9" Then
                                            Pulsar_Tecla(Keys.F9)
                                        ElseIf C1 = "F10" Then
                                            Pulsar_Tecla(Keys.F10)
                                        ElseIf C1 = "F11" Then
                                            Pulsar_Tecla(Keys.F11)
                                        ElseIf C1 = "F12" Then
                                            Pulsar_Tecla(Keys.F12)
                                        End If
                                    Else                          'si no hay tecla asignada avisa del error y para el proceso.
                                        ' Without a key the stop flag is raised, so the coming
                                        ' move and all later frames are skipped and the motor is
                                        ' told to stop.
                                        MessageBox.Show("Selecciona Tecla de disparo")
                                        P = 1
                                        If BtnConectar.Text = "Desconectar" Then
                                            SpPuertos.DiscardOutBuffer()
                                            StrbufferSalida = "p"       'El caracter 'p' causa que se apague el motor
                                            SpPuertos.Write(StrbufferSalida)
                                        End If
                                    End If
                                Else       'CONFIGURACION SI TIENE EL DISPARADOR A TRAVES ARDUINOs
                                    ' Serial trigger without the mirror delay: send "r", wait one
                                    ' second, count the photo, then send "s".
                                    If Checkesp.Checked = False Then         'Sin retardo espejo/disparo, 
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = "r"                'r=Foto Realizada
                                        SpPuertos.Write(StrbufferSalida)

                                        Thread.Sleep(1000) 'ETAPA OPCIONAL

                                        TextBoxfr.Text = TextBoxfr.Text + 1  'incremento de la variable por cada foto.
                                        ProgressBar1.Increment(1)       'Barra de progreso seran tantos cuanto pasos.
                                        Porcent = ProgressBar1.Value    'Porcentaje mostrado.
                                        porcentaje.Text = CDbl(Porcent / nft).ToString("0.0%")
                                        My.Application.DoEvents()

                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = "s"
                                        SpPuertos.Write(StrbufferSalida)
                                    Else  'RETARDO CON ESPEJO
                                        'Esta parte se puede ahorrar y solo activar por el Arduino
                                        SpPuertos.DiscardOutBuffer()
                                        ' Mirror mode sends two "r"/"s" pairs, each one second
                                        ' apart, with the Textted delay between the pairs. The
                                        ' photo is counted once, after the first pair.
                                        StrbufferSalida = "r"    'r= Espejo en posición de FOTO
                                        SpPuertos.Write(StrbufferSalida)

                                        Thread.Sleep(1000)    'Tiempo entre espejar y fotografiar

                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = "s"    'Disparar
                                        SpPuertos.Write(StrbufferSalida)

                                        TextBoxfr.Text = TextBoxfr.Text + 1  'incremento de la variable por cada foto.
                                        ProgressBar1.Increment(1)          'diferencial para la progress Bar
                                        Porcent = ProgressBar1.Value       'Porcentajes de avance en la barra.
                                        porcentaje.Text = CDbl(Porcent / nft).ToString("0.0%")

                                        ' Tiemporet is the Textted value in milliseconds; the loop
                                        ' only pumps messages after it, so the window doesn't
                                        ' respond during this wait.
                                        Thread.Sleep(Tiemporet)       'tiempo de espera entre la captura de foto y el movimiento-

                                        My.Application.DoEvents()

                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = "r"
                                        SpPuertos.Write(StrbufferSalida)

                                        Thread.Sleep(1000)  'Tiempo entre espejar y fotografíar
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = "s"
                                        SpPuertos.Write(StrbufferSalida)
                                    End If

                                End If

                                ' The pause after the photo runs before the move, so the camera
                                ' settles before the motor steps.
                                Thread.Sleep(tpdp)                 '# Tiempo de espera tras foto.
                                My.Application.DoEvents()

                            End If

                            ' Lime shows that the motor is stepping for this frame; the stop
                            ' command after the move turns it red again.
                            LED.FillColor = Color.Lime

                            ' Forward moves use the same a→b→c→d cycle as the jog and continue
                            ' from the letter left in M.
                            If Direccion = "2" Then                  'Orden de actuación del motor.
                                For i = 1 To nf Step 1              'Conocer el número de Pasos que va a mover adelante, esto se conoce
                                    'como solapamiento necesario para que en la fusión salga bien.' pone nf los pasos entre cada disparo

                                    If P = 1 Then : Exit For : End If       'Evita que siga la ejecución al darle a parar

                                    If M = "a" Then     'M variable a la que se le asigno un valor inicial en el inicio.
                                        M = "b"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    ElseIf M = "b" Then
                                        M = "c"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    ElseIf M = "c" Then
                                        M = "d"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    ElseIf M = "d" Then
                                        M = "a"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)

                                    End If
                                    ' The pause between letters sets the speed: nf = 40 at V = 10
                                    ' takes about 0.4 s per frame.
                                    Thread.Sleep(V)           'la velocidad es la que tarda en mandar las señales a los puertos
                                    ' The position display follows every step, so after the batch
                                    ' Textpp shows the starting value plus or minus nf times the
                                    ' number of frames moved.
                                    TpP = TpP + 1             'Posición del motor 
                                    Textpp.Text = TpP
                                    My.Application.DoEvents()
                                Next

                            ElseIf Direccion = "1" Then        'mover pasos hacia atras, los que se puedan configurar pero recomendable nf
                                ' Backward moves walk the cycle d→c→b→a, the reverse of the
                                ' forward order.
                                For i = 1 To nf Step 1
                                    If P = 1 Then : Exit For : End If       'Evita que el bucle siga actuando

                                    If M = "a" Then
                                        M = "d"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    ElseIf M = "d" Then
                                        M = "c"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    ElseIf M = "c" Then
                                        M = "b"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    ElseIf M = "b" Then
                                        M = "a"
                                        SpPuertos.DiscardOutBuffer()
                                        StrbufferSalida = M
                                        SpPuertos.Write(StrbufferSalida)
                                    End If
                                    Thread.Sleep(V)
                                    TpP = TpP - 1
                                    Textpp.Text = TpP
                                    My.Application.DoEvents()
                                Next

                            End If

                            ' "p" after each frame's move switches the motor off while the camera
                            ' works on the next frame.
                            SpPuertos.DiscardOutBuffer()
                            StrbufferSalida = "p"
                            SpPuertos.Write(StrbufferSalida)
                            LED.FillColor = Color.Red

                            My.Application.DoEvents()
                        Next

                    Else
                        ' A zero step count runs no frames.
                        MessageBox.Show("Nº de pasos incorrecto")
                    End If
                    ' A final "p" is sent once the frames end, whether the batch finished, was
                    ' aborted or ran no frames.
                    SpPuertos.DiscardOutBuffer()
                    StrbufferSalida = "p"
                    SpPuertos.Write(StrbufferSalida)

                    LED.FillColor = Color.Red
                    My.Application.DoEvents()
                Else
                    ' A fractional count sends nothing to the port, and the bar is still turned
                    ' yellow below because P stays 0.
                    MsgBox("Numero de pasos tiene que ser Entero", MsgBoxStyle.Information, "Aviso")
                End If

            Else
                MessageBox.Show("Sin conexión  puerto COM.")
            End If

            '-----CORRECCION FALLO FINAL-----

            If P <> 1 Then
                ' Yellow marks the end of a batch that no stop interrupted; an abort leaves the
                ' bar red.
                ChangeProgBarColor(ProgressBar1, ProgressBarColor.Yellow) 'La barra de progreso pasa a amarillo.
            End If

        Catch ex As Exception
            ' Any exception, including a write to a closed port, closes the port and resets the
            ' caption, so the user has to reconnect.
            SpPuertos.Close() 'Dejar de leer el puerto serial
            TxtDatosRecibidos.Text = "Error¡"
            BtnConectar.Text = "Conectar"
            LED.FillColor = Color.Red
            MsgBox("Error, comprobar datos y Conexión")
        End Try

    End Sub

    '------------------------------------AYUDA DEL PROGRAMA---------------------------------

    Private Sub Ayuda_Click(sender As Object, e As EventArgs) Handles Ayuda.Click
        ' Shows the static help text only; it reads and changes no state.
        MsgBox("   FotoAutor  www.foro-macro.example  MadFoton Versión 2.0" & vbCrLf & vbCrLf & vbCrLf &
               " Programa realizado con la intención de facilitar y automatizar" & vbCrLf &
               "la realización de las fotografías necesarias para la técnica de" & vbCrLf &
               "apilamiento,  su  funcionamiento  básico  es  el  de  poder" & vbCrLf &
               "mover  un  motor  paso  a  paso  a  través  de  un  Arduino " & vbCrLf &
               "(pines  8 ,9 ,10 y  11)   realizando  una  fotografía  entre" & vbCrLf &
               "movimientos,  para  esto  se   apoya  en   programas   como " & vbCrLf &
               "DigiAmControl,  esto  se realiza enviando  una pulsación de " & vbCrLf &
               "una tecla, también esta la opción de realizar el disparo " & vbCrLf &
               "remoto  a  través  de un relé, pin  6  del Arduino, con dos " & vbCrLf &
               "opciones, con espejo levantado o no, por defecto la apertura" & vbCrLf &
               "del relé tiene un segundo de temporización." & vbCrLf & vbCrLf &
               "Lo fundamental  es conocer  los milímetros por paso (esto  es" & vbCrLf &
               "especifico  de   cada  mecanismo) y  las  configuraciones  de " & vbCrLf &
               "nuestra óptica donde tendremos  que saber la  profundidad" & vbCrLf &
               "de campo que necesitamos (Desplazamiento (mm)), los demás " & vbCrLf &
               "cálculos  se  apoyan  en  estas  dos  cosas por  ser  datos " & vbCrLf &
               "conocidos.", MsgBoxStyle.Information, "Ayuda")
    End Sub

    '-------------------------------------------PASOS PARA DAR FASES ( Desplaz. (mm) , NP , Des total mm)-----------------------------------

    Private Sub Texttpf_KeyDown(sender As Object, e As KeyEventArgs) Handles Texttpf.KeyDown
        ' Enter moves focus to the next control, as if Tab had been pressed.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Texttaf_KeyDown(sender As Object, e As KeyEventArgs) Handles Texttaf.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Applies a 20% overlap by cutting depth, step count and total travel to 80% of their values,
    ''' then recomputes the photo count. Repeated clicks compound: 0.5 mm becomes 0.4, then 0.32.
    ''' </summary>
    Private Sub ButtonS_Click(sender As Object, e As EventArgs) Handles ButtonS.Click
        If TextmmP.Text <> "0" And TextmmP.Text <> "" Then 'Solapamiento de imagenes 20% sobre desplazamiento (mm) , NP , Des total mm
            If TextDmm.Text <> "0" And TextDmm.Text <> "" Then
                t1S = Val(TextDmm.Text)
                t2S = Val(TextNP.Text)
                t3S = Val(TextDT.Text)
                ' Example: depth 0.5 mm loses 0.1, leaving 0.4.
                C20 = t1S * 0.2
                t1S = t1S - C20
                t1S = Math.Round(t1S, 3)
                TextDmm.Text = t1S
                TextDmm.Text = Replace(TextDmm.Text, ",", ".")
                ' Example: 50 steps become 40. A non-whole result such as 42.4 will later fail
                ' Procesar's whole-number check.
                C20 = t2S * 0.2
                t2S = t2S - C20
                t2S = Math.Round(t2S, 3)
                TextNP.Text = t2S
                TextNP.Text = Replace(TextNP.Text, ",", ".")
                ' Example: 10 mm total travel becomes 8 mm.
                C20 = t3S * 0.2
                t3S = t3S - C20
                t3S = Math.Round(t3S, 3)
                TextDT.Text = t3S
                TextDT.Text = Replace(TextDT.Text, ",", ".")

                ' 8 mm over 0.4 mm gives 20, so the photo count stays the same when all three
                ' values are cut by the same share.
                la20 = t3S / t1S
                la20 = Math.Round(la20, 3)
                LabelNR.Text = la20
                LabelNR.Text = Replace(LabelNR.Text, ",", ".")
                ' The violet colour marks that the overlap has been applied.
                ButtonS.BackColor = Color.Violet
            Else
                TextDmm.Focus()
                MsgBox("Falta Desplazamiento (mm)")
            End If
        Else
            TextmmP.Focus()
            MsgBox("Falta milimetros por paso")
        End If
    End Sub

    Private Sub TextBoxfr_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxfr.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Buttonbfr_Click(sender As Object, e As EventArgs) Handles Buttonbfr.Click
        ' Resets the photos-taken counter that Procesar adds one to for each triggered photo.
        TextBoxfr.Text = "0"        'Pone a CERO el contador del número de fotografias realizadas.
    End Sub

    '------------------------------DESTE AQUI PARA ABAJO NUEVO CODIGO DE ENTER ABAJO------------------------ 
    Private Sub BSaCa_Click(sender As Object, e As EventArgs) Handles BSaCa.Click
        ' Opens the SalvarCargar form without blocking, so this form stays usable while it is
        ' open.
        SalvarCargar.Show() ' para que salga el otro formulario encima.
    End Sub

    Private Sub Textmp_KeyDown(sender As Object, e As KeyEventArgs) Handles Textmp.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Textpp_KeyDown(sender As Object, e As KeyEventArgs) Handles Textpp.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Textnft_KeyDown(sender As Object, e As KeyEventArgs) Handles Textnft.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Textted_KeyDown(sender As Object, e As KeyEventArgs) Handles Textted.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Checking the box shows and enables the mirror-delay field and its label; clearing it hides
    ''' them. Procesar reads Checked to choose between the one-pair and two-pair serial triggers.
    ''' </summary>
    Private Sub Checkesp_CheckedChanged(sender As Object, e As EventArgs) Handles Checkesp.CheckedChanged
        If Checkesp.Checked = True Then
            Textted.Enabled = True
            Textted.Visible = True
            Labelted.Visible = True
        Else
            Textted.Visible = False
            Labelted.Visible = False
        End If
    End Sub
End Class
