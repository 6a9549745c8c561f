''' <summary>
''' Checks the main window with no device connected: the values it opens with from slot one and from
''' changed settings, the calculations linking steps, millimetres per step, depth per photo and
''' total travel, and the buttons and boxes around them. Each test builds its window through Fresh
''' inside Ui.Run, and tests that expect messages compare the strings Ui.Run returns. Calculate
''' types four values and presses Enter in one named box. A table-driven test checks that each
''' calculation refuses a zero in a value it needs, showing one message and leaving the count label
''' empty.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub OpensWithSlotOneApplied()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   Assert.True(Main.Visible)
                   Assert.Equal("", Main.CboPuertos.Text)
                   Assert.True(Main.CheckHAd.Checked)
                   Assert.Equal({"0", "0", "0", "0", "0"}, {Main.TextNP.Text, Main.TextmmP.Text, Main.TextDmm.Text, Main.TextDT.Text, Main.Textnft.Text})
                   Assert.Equal("10", Main.LabelV.Text)
                   Assert.Equal(10, Main.TrackBarV.Value)
                   Assert.True(Main.Checktf.Checked)
                   Assert.Equal("Programa (Tecla)", Main.ComboDisparo.Text)
                   Assert.Equal("F8", Main.ComboTecla.Text)
                   Assert.True(Main.Checkesp.Checked)
                   Assert.Equal({"1", "1", "4"}, {Main.Textted.Text, Main.Texttpf.Text, Main.Texttaf.Text})

                   ' These settings change the defaults: clearing CheckHAd1 leaves CheckHAt
                   ' checked, and the stored text '55' becomes trackbar value 55.
                   Main = Fresh(Sub(Settings)
                                    Settings.TextNP1 = "20"
                                    Settings.CheckHAd1 = False
                                    Settings.TrackBarV1 = "55"
                                    Settings.ComboTecla1 = "F11"
                                End Sub)
                   Assert.Equal("20", Main.TextNP.Text)
                   Assert.True(Main.CheckHAt.Checked)
                   Assert.Equal(55, Main.TrackBarV.Value)
                   Assert.Equal("F11", Main.ComboTecla.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Types the values into their boxes, then presses Enter in the box named by Pressed.
    ''' </summary>
    Private Function Calculate(Pressed As String, Steps As String, MillimetresPerStep As String, Depth As String, Total As String) As Global.MadFoton2.MadFoton2
        Dim Main = Fresh()
        Main.TextNP.Text = Steps
        Main.TextmmP.Text = MillimetresPerStep
        Main.TextDmm.Text = Depth
        Main.TextDT.Text = Total
        ' Every case uses 40 photos, so LabelNR is expected to read 40.
        Main.Textnft.Text = "40"
        ' The pressed box is looked up by name in GroupBoxV, and Enter reaches it through its
        ' protected OnKeyDown.
        Dim Box = CType(Main.GroupBoxV.Controls(Pressed), TextBox)
        Raise(Box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Return Main
    End Function

    <Fact>
    Public Sub MillimetresPerStepGivesDepthTotalAndCount()
        Ui.Run(Sub()
                   ' Worked: 20 × 0.0025 = 0.05 mm per photo and 0.05 × 40 = 2 mm in total; Enter
                   ' in TextmmP leaves these results unpadded, while TextNP gives three decimals
                   ' and TextDmm gives two.
                   Dim Main = Calculate("TextmmP", "20", "0.0025", "0", "0")
                   Assert.Equal({"0.05", "2", "40"}, {Main.TextDmm.Text, Main.TextDT.Text, Main.LabelNR.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub StepsGiveDepthTotalAndCount()
        Ui.Run(Sub()
                   Dim Main = Calculate("TextNP", "20", "0.0025", "0", "0")
                   Assert.Equal({"0.050", "2.000", "40"}, {Main.TextDmm.Text, Main.TextDT.Text, Main.LabelNR.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub DepthGivesStepsTotalAndCount()
        Ui.Run(Sub()
                   ' Worked: 0.05 / 0.0025 = 20 steps.
                   Dim Main = Calculate("TextDmm", "0", "0.0025", "0.05", "0")
                   Assert.Equal({"20", "2.00", "40"}, {Main.TextNP.Text, Main.TextDT.Text, Main.LabelNR.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub TotalGivesStepsAndCount()
        Ui.Run(Sub()
                   ' Worked: 0.05 / 0.0025 = 20 steps, and 2 / 0.05 = 40 matches the 40 photos set
                   ' in Calculate.
                   Dim Main = Calculate("TextDT", "0", "0.0025", "0.05", "2")
                   Assert.Equal({"20", "40"}, {Main.TextNP.Text, Main.LabelNR.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub CalculationsAskForTheValueTheyLack()
        ' Each row gives the box to press, then steps, millimetres per step, depth and total, and
        ' finally the end of the message expected when a value the calculation needs is 0.
        For Each Missing In {({"TextmmP", "20", "0", "0.05", "2", "Falta milimetros por paso"}),
                             ({"TextmmP", "0", "0.0025", "0.05", "2", "Falta Nº de pasos"}),
                             ({"TextDmm", "20", "0", "0.05", "2", "Falta milimetros por paso"}),
                             ({"TextDmm", "0", "0.0025", "0", "2", "Falta Desplazamiento (mm)"}),
                             ({"TextNP", "0", "0.0025", "0.05", "2", "Falta Nº pasos"}),
                             ({"TextNP", "20", "0", "0.05", "2", "Falta milimetros por paso"}),
                             ({"TextDT", "20", "0.0025", "0.05", "0", "Falta Desplazamiento total"}),
                             ({"TextDT", "20", "0.0025", "0", "2", "Falta mm de Desplazamiento"})}
            ' Ui.Run runs once per row, so each case's messages are counted on their own.
            Dim Boxes = Ui.Run(Sub()
                                   Dim Main = Calculate(Missing(0), Missing(1), Missing(2), Missing(3), Missing(4))
                                   Assert.Equal("", Main.LabelNR.Text)
                               End Sub)
            Assert.Single(Boxes)
            ' EndsWith is used because the message carries text before the ': '.
            Assert.EndsWith(": " & Missing(5), Boxes(0))
        Next
    End Sub

    <Fact>
    Public Sub OverlapButtonTakesTwentyPercentOff()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   ' Worked: taking 20% off turns 20 into 16 steps, 0.05 into 0.04 mm and 2 into
                   ' 1.6 mm, while the count stays 40.
                   Main.TextNP.Text = "20"
                   Main.TextmmP.Text = "0.0025"
                   Main.TextDmm.Text = "0.05"
                   Main.TextDT.Text = "2"
                   Main.ButtonS.PerformClick()
                   Assert.Equal({"16", "0.04", "1.6", "40"}, {Main.TextNP.Text, Main.TextDmm.Text, Main.TextDT.Text, Main.LabelNR.Text})
                   Assert.Equal(Drawing.Color.Violet, Main.ButtonS.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub DirectionBoxesWorkAsPairs()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   For Each Pair In {({Main.CheckHAd, Main.CheckHAt}), ({Main.MoverHAd, Main.MoverHAt})}
                       ' Checking the second box of a pair clears the first, and unchecking it
                       ' checks the first again.
                       Pair(1).Checked = True
                       Assert.False(Pair(0).Checked)
                       Pair(1).Checked = False
                       Assert.True(Pair(0).Checked)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub FiringModeShowsItsOwnFields()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   Main.Checkesp.Checked = False
                   ' Relay mode (index 1) shows the mirror box and checks it, even though it was
                   ' cleared just before; clearing it hides the delay box and its label, and key
                   ' mode (index 0) hides the mirror box and shows the key list.
                   Main.ComboDisparo.SelectedIndex = 1
                   Assert.True(Main.Checkesp.Visible And Main.Checkesp.Checked And Main.Textted.Visible)
                   Assert.False(Main.ComboTecla.Visible)
                   Main.Checkesp.Checked = False
                   Assert.False(Main.Textted.Visible Or Main.Labelted.Visible)
                   Main.ComboDisparo.SelectedIndex = 0
                   Assert.False(Main.Checkesp.Visible)
                   Assert.True(Main.ComboTecla.Visible And Main.labelTecla.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpeedBarWritesItsLabel()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   Main.TrackBarV.Value = 55
                   ' Setting Value from code does not raise Scroll, so OnScroll is invoked
                   ' directly.
                   Raise(Main.TrackBarV, "OnScroll", EventArgs.Empty)
                   Assert.Equal("55", Main.LabelV.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetButtonsClearPositionAndPhotosTaken()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   Main.Textpp.Text = "120"
                   Main.TextBoxfr.Text = "7"
                   Main.Buttonbp.PerformClick()
                   Main.Buttonbfr.PerformClick()
                   Assert.Equal({"0", "0"}, {Main.Textpp.Text, Main.TextBoxfr.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub EnteringABoxSelectsItsText()
        Ui.Run(Sub()
                   Dim Main = Fresh()
                   For Each Box In {Main.Textmp, Main.Textpp, Main.TextmmP, Main.TextNP, Main.TextDmm, Main.TextDT,
                                    Main.Textnft, Main.Textted, Main.Texttpf, Main.Texttaf, Main.TextBoxfr}
                       Box.Text = "123"
                       ' Because the selection is cleared first, a length of 3 can only come from
                       ' OnEnter selecting all of '123'; the box name labels any failure.
                       Box.Select(0, 0)
                       Raise(Box, "OnEnter", EventArgs.Empty)
                       Assert.True(Box.SelectionLength = 3, Box.Name)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonsShowTheirBox()
        Dim Boxes = Ui.Run(Sub()
                               Dim Main = Fresh()
                               Main.Ayuda.PerformClick()
                               ' The second help button sits on the window that Open(Main)
                               ' returns, and its message comes second in Boxes.
                               Open(Main).AyudaSC.PerformClick()
                           End Sub)
        Assert.Equal(2, Boxes.Count)
        Assert.StartsWith("Ayuda:", Boxes(0))
        Assert.Contains("apilamiento", Boxes(0))
        Assert.StartsWith("Ayuda: -Botón 'Salvar Configuración'", Boxes(1))
    End Sub

End Class
