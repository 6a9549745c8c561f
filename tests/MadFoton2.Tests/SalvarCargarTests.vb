''' <summary>
''' Tests the window that saves the main window's settings into twelve named slots and loads them
''' back. Each case runs on the forms thread through Ui.Run, which answers every modal box with the
''' given result and returns the boxes as "title: text" lines. Fresh resets the settings, optionally
''' presets slot values, and shows a new main window. Open then reaches the save/load window through
''' the main window's button. Assertions check the boxes shown, the main window's controls and the
''' stored slot settings.
''' </summary>
Public Class SalvarCargarTests

    <Fact>
    Public Sub OpensShowingTheTwelveSavedNamesAndCloses()
        Ui.Run(Sub()
                   Dim Window = Open(Fresh(Sub(Settings)
                                               Settings.Nombre1 = "Uno"
                                               Settings.Nombre12 = "Doce"
                                           End Sub))
                   Assert.True(Window.Visible)
                   ' Fields TextSC1 to TextSC12 are looked up by name in the panel, so slot N maps
                   ' to "TextSC" & N; only slots 1 and 12 were preset, the other ten stay empty.
                   Dim Names = Enumerable.Range(1, 12).Select(Function(N) Window.TableLayoutPanel1.Controls("TextSC" & N).Text)
                   Assert.Equal({"Uno", "", "", "", "", "", "", "", "", "", "", "Doce"}, Names)
                   ' After VolverSC is clicked, the window must no longer be visible.
                   Window.VolverSC.PerformClick()
                   Assert.False(Window.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavingWritesTheMainWindowIntoTheMarkedSlot()
        Dim Boxes = Ui.Run(Sub()
                               Dim Main = Fresh()
                               Main.TextNP.Text = "20"
                               Main.CheckHAt.Checked = True
                               Main.TrackBarV.Value = 55
                               Main.ComboTecla.Text = "F12"
                               Dim Window = Open(Main)
                               Window.TextSC3.Text = "Tres"
                               Window.RadioBSCM3.Checked = True
                               Window.SalvarSCSC.PerformClick()
                           End Sub)
        ' Slot 3 had no saved name, so no overwrite confirmation appears and only the success box
        ' is shown.
        Assert.Equal({"Realizado: Datos salvados en Configuración 3"}, Boxes)
        Dim Settings = Global.MadFoton2.My.Settings
        ' Reload drops in-memory values and rereads the stored ones, so these assertions pass only
        ' if the save also stored the settings.
        Settings.Reload()
        Assert.Equal({"Tres", "20", "55", "F12"}, {Settings.Nombre3, Settings.TextNP3, Settings.TrackBarV3, Settings.ComboTecla3})
        Assert.False(Settings.CheckHAd3)
    End Sub

    <Fact>
    Public Sub OverwritingASavedSlotAsksFirst()
        ' Each pass starts from Fresh, so the No pass cannot leave slot 2 changed for the Yes
        ' pass.
        For Each Answer In {DialogResult.No, DialogResult.Yes}
            Dim Boxes = Ui.Run(Sub()
                                   Dim Main = Fresh(Sub(Settings)
                                                        Settings.Nombre2 = "Dos"
                                                        Settings.TextNP2 = "20"
                                                    End Sub)
                                   Main.TextNP.Text = "30"
                                   Dim Window = Open(Main)
                                   Window.TextSC2.Text = "Otro"
                                   Window.RadioBSCM2.Checked = True
                                   Window.SalvarSCSC.PerformClick()
                               End Sub, Answer)
            Dim Slot = {Global.MadFoton2.My.Settings.Nombre2, Global.MadFoton2.My.Settings.TextNP2}
            If Answer = DialogResult.Yes Then
                Assert.Equal({"ESTA SEGURO ?: ¿Sobreescribir configuración guardada?", "Realizado: Datos salvados en Configuración 2"}, Boxes)
                Assert.Equal({"Otro", "30"}, Slot)
            Else
                Assert.Equal({"ESTA SEGURO ?: ¿Sobreescribir configuración guardada?", "Cancelado: Cancelado"}, Boxes)
                ' Declining keeps both the preset name and the preset number of slot 2, even
                ' though the main window and TextSC2 hold new values.
                Assert.Equal({"Dos", "20"}, Slot)
            End If
        Next
    End Sub

    <Fact>
    Public Sub SavingWithoutANameIsRefused()
        Dim Boxes = Ui.Run(Sub()
                               Dim Window = Open(Fresh())
                               Window.RadioBSCM5.Checked = True
                               Window.SalvarSCSC.PerformClick()
                           End Sub)
        Assert.Equal({"Aviso: Falta nombre da la Configuración"}, Boxes)
        ' "0" is slot 5's value after Reset, which shows a save without a name writes nothing.
        Assert.Equal("0", Global.MadFoton2.My.Settings.TextNP5)
    End Sub

    <Fact>
    Public Sub LoadingCopiesTheMarkedSlotOntoTheMainWindow()
        ' Main is declared outside so the second Run can inspect the loaded controls on the forms
        ' thread.
        Dim Main As Global.MadFoton2.MadFoton2 = Nothing
        Dim Boxes = Ui.Run(Sub()
                               Main = Fresh(Sub(Settings)
                                                Settings.Nombre7 = "Siete"
                                                Settings.TextNP7 = "33"
                                                Settings.CheckHAd7 = False
                                                Settings.LabelV7 = "70"
                                                Settings.TrackBarV7 = "70"
                                                Settings.ComboDisparo7 = "Disparador"
                                                Settings.Checkesp7 = False
                                            End Sub)
                               Dim Window = Open(Main)
                               Window.RadioBSCM7.Checked = True
                               Window.CargarSCCC.PerformClick()
                           End Sub)
        Assert.Equal({"Realizado: Datos cargados de Configuración 7"}, Boxes)
        ' The controls are read inside Ui.Run because they belong to the forms thread.
        Ui.Run(Sub()
                   Assert.Equal({"33", "70", "Disparador"}, {Main.TextNP.Text, Main.LabelV.Text, Main.ComboDisparo.Text})
                   Assert.Equal(70, Main.TrackBarV.Value)
                   Assert.True(Main.CheckHAt.Checked)
                   Assert.False(Main.Checkesp.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadingNeedsANamedMarkedSlot()
        ' With True, slot 8 is marked but has no name. With False, no slot is marked at all.
        For Each Marked In {True, False}
            Dim Boxes = Ui.Run(Sub()
                                   Dim Main = Fresh(Sub(Settings) Settings.TextNP8 = "33")
                                   Dim Window = Open(Main)
                                   Window.RadioBSCM8.Checked = Marked
                                   Window.CargarSCCC.PerformClick()
                                   ' In both cases the main window keeps "0" although slot 8 holds
                                   ' "33", so nothing was loaded.
                                   Assert.Equal("0", Main.TextNP.Text)
                               End Sub)
            ' The expected warning depends on the case: an unnamed marked slot gives one message,
            ' an unmarked window gives the other.
            Assert.Equal({If(Marked, "Aviso: Sin nombre de Configuración, configuración vacia", "Aviso: Ninguna configuración marcada")}, Boxes)
        Next
    End Sub

End Class
