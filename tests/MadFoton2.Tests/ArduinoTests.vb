''' <summary>
''' Drives the main window against the process an Arduino starts: buttons are clicked inside Ui.Run,
''' and then the test checks the window's fields, the message strings Ui.Run returns, the letters
''' Stand.Letters collects and, through Arduino.Printed, what native calls printed. Each test opens
''' its own Arduino in a Using block, so the process ends and its letters start empty for the next
''' test. Letters is read only after Ui.Run has returned. Stack prepares a connected window with a
''' whole stack set up, and ClickDuring presses a second button while a long run is still going.
''' </summary>
Public Class ArduinoTests

    <Fact>
    Public Sub FindsThePortsAndConnects()
        Using Stand As New Arduino()
            Dim Boxes = Ui.Run(Sub()
                                   ' The settings lambda preselects the port, so the first search
                                   ' must keep it as the combo's text.
                                   Dim Main = Fresh(Sub(Settings) Settings.CboPuertos1 = Arduino.Port)
                                   Main.BtnBuscarPuertos.PerformClick()
                                   Assert.Contains(Arduino.Port, Main.CboPuertos.Items.Cast(Of String)())
                                   Assert.Equal(Arduino.Port, Main.CboPuertos.Text)
                                   Main.BtnConectar.PerformClick()
                                   Assert.True(Main.SpPuertos.IsOpen)
                                   Assert.Equal("Desconectar", Main.BtnConectar.Text)
                                   Main.BtnConectar.PerformClick()
                                   Assert.False(Main.SpPuertos.IsOpen)
                                   Assert.Equal("Conectar", Main.BtnConectar.Text)

                                   ' A port absent from the list falls back to the first item
                                   ' found; this search, not the earlier one, produces the only
                                   ' message the test expects.
                                   Main.CboPuertos.Text = "/dev/ttyNINGUNO"
                                   Main.BtnBuscarPuertos.PerformClick()
                                   Assert.Equal(Main.CboPuertos.Items(0), Main.CboPuertos.Text)
                               End Sub)
            Assert.Equal({": Puerto preseleccionado no encontrado"}, Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub MovesForwardAndBack()
        Using Stand As New Arduino()
            Ui.Run(Sub()
                       Dim Main = Fresh()
                       Arduino.Connect(Main)
                       ' Worked: 3 steps forward from 0 give position 3; then, with MoverHAt
                       ' checked, 2 steps back give 3 - 2 = 1.
                       Main.Textmp.Text = "3"
                       Main.MoverPos.PerformClick()
                       Assert.Equal("3", Main.Textpp.Text)
                       Main.MoverHAt.Checked = True
                       Main.Textmp.Text = "2"
                       Main.MoverPos.PerformClick()
                       Assert.Equal("1", Main.Textpp.Text)
                       Assert.Equal(Drawing.Color.Red, Main.LED.FillColor)
                   End Sub)
            Assert.Equal("abcpbap", Stand.Letters())
        End Using
    End Sub

    <Fact>
    Public Sub MoveRefusesZeroStepsAndNoConnection()
        Using Stand As New Arduino()
            Dim Boxes = Ui.Run(Sub()
                                   Dim Main = Fresh()
                                   ' Moving before Connect and moving zero steps are both refused,
                                   ' each with its own message in that order, and the position
                                   ' stays 0.
                                   Main.Textmp.Text = "3"
                                   Main.MoverPos.PerformClick()
                                   Arduino.Connect(Main)
                                   Main.Textmp.Text = "0"
                                   Main.MoverPos.PerformClick()
                                   Assert.Equal("0", Main.Textpp.Text)
                               End Sub)
            Assert.Equal({": Sin conexión  puerto COM.", ": Nº de pasos no puede ser Cero"}, Boxes)
            Assert.Equal("p", Stand.Letters())
        End Using
    End Sub

    ''' <summary>
    ''' Clicks Button a little after the run that Start begins, as a user stops it.
    ''' </summary>
    Private Sub ClickDuring(Start As Button, Button As Button)
        ' The Forms timer ticks on the UI thread, so Button can be clicked only while Start's
        ' handler is still processing messages; stopping inside the tick makes it fire once, and
        ' the Using disposes the timer after Start's click returns.
        Using Later As New Windows.Forms.Timer() With {.Interval = 300}
            AddHandler Later.Tick, Sub()
                                       Later.Stop()
                                       Button.PerformClick()
                                   End Sub
            Later.Start()
            Start.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub PararStopsAMove()
        Using Stand As New Arduino()
            Dim Position = ""
            Ui.Run(Sub()
                       Dim Main = Fresh()
                       Arduino.Connect(Main)
                       Main.Textmp.Text = "1000"
                       ClickDuring(Main.MoverPos, Main.Pmover)
                       Position = Main.Textpp.Text
                   End Sub)
            Dim Letters = Stand.Letters()
            ' Worked: a move stopped after 250 letters leaves 252 letters with the trailing 'pp'
            ' and a position of '250'; the range shows the 1000-step move stopped partway.
            Assert.EndsWith("pp", Letters)
            Assert.InRange(Letters.Length - 2, 1, 999)
            Assert.Equal(CStr(Letters.Length - 2), Position)
        End Using
    End Sub

    ''' <summary>
    ''' Sets a whole stack on a connected main window: no waits, Frames photos, Steps steps apart.
    ''' </summary>
    Private Function Stack(Frames As String, Steps As String) As Global.MadFoton2.MadFoton2
        Dim Main = Fresh()
        Arduino.Connect(Main)
        Main.Textnft.Text = Frames
        Main.TextNP.Text = Steps
        Main.Texttaf.Text = "0"
        Main.Texttpf.Text = "0"
        Main.Textted.Text = "0"
        Return Main
    End Function

    <Fact>
    Public Sub ProcesarFiresByKeyAndMovesBetweenPhotos()
        Using Stand As New Arduino()
            ' Printed wraps the whole Ui.Run, so every native call made during the stack is
            ' captured.
            Dim Printed = Arduino.Printed(
                Sub() Ui.Run(Sub()
                                 Dim Main = Stack("2", "3")
                                 Main.ComboTecla.SelectedIndex = 4
                                 Main.Procesar.PerformClick()
                                 ' Worked: 2 photos 3 steps apart end at position 2 × 3 = 6, and
                                 ' the capture holds one press-and-release pair per photo between
                                 ' the two SendMessage lines.
                                 Assert.Equal({"2", "6"}, {Main.TextBoxfr.Text, Main.Textpp.Text})
                             End Sub))
            Assert.Equal("abcpdabpp", Stand.Letters())
            Assert.Equal("SendMessage msg=0x410 wParam=1" & vbLf &
                         "keybd_event key=0x79 flags=0" & vbLf & "keybd_event key=0x79 flags=2" & vbLf &
                         "keybd_event key=0x79 flags=0" & vbLf & "keybd_event key=0x79 flags=2" & vbLf &
                         "SendMessage msg=0x410 wParam=3" & vbLf, Printed)
        End Using
    End Sub

    <Fact>
    Public Sub ProcesarFiresByRelayWithAndWithoutMirrorDelay()
        ' Each mode gets a fresh Arduino so their letters don't mix; the mirror delay adds one
        ' more 'rs' before the rest.
        For Each Mirror In {False, True}
            Using Stand As New Arduino()
                Ui.Run(Sub()
                           Dim Main = Stack("1", "2")
                           Main.ComboDisparo.SelectedIndex = 1
                           Main.Checkesp.Checked = Mirror
                           Main.CheckHAt.Checked = True
                           Main.Procesar.PerformClick()
                           ' One photo with steps of 2 and CheckHAt checked ends at -2.
                           Assert.Equal({"1", "-2"}, {Main.TextBoxfr.Text, Main.Textpp.Text})
                       End Sub)
                Assert.Equal(If(Mirror, "rsrs", "rs") & "cbpp", Stand.Letters())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ProcesarRefusesFractionalStepsAndAMissingKey()
        Using Stand As New Arduino()
            Dim Boxes = Ui.Run(Sub()
                                   ' The value 12.8 is refused because it is not whole; the second
                                   ' window, with no key chosen, is refused too, and neither run
                                   ' counts a photo or moves.
                                   Dim Main = Stack("2", "12.8")
                                   Main.Procesar.PerformClick()
                                   Main = Stack("2", "3")
                                   ' Both the index and the text are cleared, so no key remains
                                   ' chosen.
                                   Main.ComboTecla.SelectedIndex = -1
                                   Main.ComboTecla.Text = ""
                                   Main.Procesar.PerformClick()
                                   Assert.Equal({"0", "0"}, {Main.TextBoxfr.Text, Main.Textpp.Text})
                               End Sub)
            Assert.Equal({"Aviso: Numero de pasos tiene que ser Entero", ": Selecciona Tecla de disparo"}, Boxes)
            Assert.Equal("ppp", Stand.Letters())
        End Using
    End Sub

    <Fact>
    Public Sub AbortarStopsTheStack()
        Using Stand As New Arduino()
            Dim Printed = Arduino.Printed(
                Sub() Ui.Run(Sub()
                                 ' 5 photos 1000 steps apart; Abortar is pressed during the first
                                 ' move, so only one photo is counted and the capture holds a
                                 ' single press-and-release pair before the closing SendMessage.
                                 Dim Main = Stack("5", "1000")
                                 ClickDuring(Main.Procesar, Main.Abortar)
                                 Assert.Equal("1", Main.TextBoxfr.Text)
                             End Sub))
            Dim Letters = Stand.Letters()
            Assert.EndsWith("ppp", Letters)
            ' The letters left after removing the trailing 'ppp' show that the 1000-step move was
            ' cut short.
            Assert.InRange(Letters.Length - 3, 1, 999)
            Assert.Equal("SendMessage msg=0x410 wParam=1" & vbLf &
                         "keybd_event key=0x77 flags=0" & vbLf & "keybd_event key=0x77 flags=2" & vbLf &
                         "SendMessage msg=0x410 wParam=2" & vbLf, Printed)
        End Using
    End Sub

End Class
