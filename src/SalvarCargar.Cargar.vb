Partial Public Class SalvarCargar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one of twelve saved slots from My.Settings onto the main form. Slot N is the fixed
    ''' set of settings whose names end in N, from CboPuertosN to TexttafN. A new field has to be
    ''' added in all twelve branches, each reading its own numbered setting. Apart from the
    ''' TrackBarV default below, only the form's controls change here.
    ''' </summary>
    Private Sub CargarSCCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargarSCCC.Click
        ' The radio buttons are tested in order from 1 to 12, and only the first checked one is
        ' loaded. If none is checked, the final Else reports it.
        If RadioBSCM1.Checked = True Then
            ' Not applies to the result of the whole comparison, so this reads "name is not
            ' empty". The slot's name box is the only test of whether the slot holds data. The
            ' stored values themselves are never checked, and a name made only of spaces counts as
            ' named.
            If Not TextSC1.Text = "" Then
                ' The port is restored by its stored text, not by a position in the list.
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos1
                ' Checked is a Boolean, so the stored value is converted to Boolean on assignment.
                ' If that conversion fails, the exception stops the handler here and the later
                ' fields keep what the main form already showed.
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd1
                ' These boxes take the stored text as it is. An empty stored value therefore
                ' empties the box on the main form instead of keeping what it held before.
                MadFoton2.TextNP.Text = My.Settings.TextNP1
                MadFoton2.TextmmP.Text = My.Settings.TextmmP1
                MadFoton2.TextDmm.Text = My.Settings.TextDmm1
                ' The fields are assigned one after another with no pause or rollback, so the main
                ' form shows a mix of old and new values while the handler runs.
                MadFoton2.TextDT.Text = My.Settings.TextDT1
                ' The speed label is restored from its own stored text and is not derived from the
                ' track bar, so the two show whatever the slot held for each.
                MadFoton2.LabelV.Text = My.Settings.LabelV1
                ' An empty stored speed cannot be converted to an Integer on the next line, so it
                ' is replaced with "10" first. This writes into My.Settings, so the slot's stored
                ' value changes as well as the screen.
                If My.Settings.TrackBarV1 = "" Then My.Settings.TrackBarV1 = "10"
                ' The stored text is converted to Integer implicitly. It must be numeric and lie
                ' within TrackBarV's Minimum..Maximum, or the assignment throws. For example, "10"
                ' becomes 10.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV1
                ' Like CheckHAd, this Boolean is assigned straight from the slot, and a value that
                ' cannot become Boolean throws at this point.
                MadFoton2.Checktf.Checked = My.Settings.Checktf1
                ' Counts and times are copied as raw text. No number check happens here.
                MadFoton2.Textnft.Text = My.Settings.Textnft1
                ' Both combos are set by text, not by index. If an item in either list is renamed,
                ' older slots that stored the previous text no longer match that item.
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo1
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla1
                ' This checkbox is the last Boolean in the slot. The three text boxes that follow
                ' are copied without any check.
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp1
                MadFoton2.Textted.Text = My.Settings.Textted1
                MadFoton2.Texttpf.Text = My.Settings.Texttpf1
                ' This is the last of the sixteen controls a slot fills. A field added to the
                ' slots belongs before the message so that the message still means every field was
                ' loaded.
                MadFoton2.Texttaf.Text = My.Settings.Texttaf1

                ' This line is reached only after every field has been assigned. If any assignment
                ' throws, the fields before it have already changed on the main form and no
                ' message appears.
                MsgBox("Datos cargados de Configuración 1", MsgBoxStyle.Information, "Realizado")
            Else
                ' An unnamed slot leaves the main form untouched.
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If

        ElseIf RadioBSCM2.Checked = True Then
            ' Same steps as slot 1, reading the settings that end in 2. The twelve branches must
            ' stay in step, field for field and in the same order.
            If Not TextSC2.Text = "" Then
                ' Slot 2 fills the same sixteen controls in the same order as slot 1. The only
                ' difference is the numeric suffix on each My.Settings name.
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos2
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd2
                MadFoton2.TextNP.Text = My.Settings.TextNP2
                MadFoton2.TextmmP.Text = My.Settings.TextmmP2
                MadFoton2.TextDmm.Text = My.Settings.TextDmm2
                MadFoton2.TextDT.Text = My.Settings.TextDT2
                MadFoton2.LabelV.Text = My.Settings.LabelV2
                ' Same empty-speed default as slot 1. It also rewrites TrackBarV2 in the settings.
                If My.Settings.TrackBarV2 = "" Then My.Settings.TrackBarV2 = "10"
                ' A stored speed such as "abc" fails the implicit Integer conversion with
                ' InvalidCastException. A number outside TrackBarV's Minimum..Maximum is rejected
                ' by the TrackBar with ArgumentOutOfRangeException.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV2
                MadFoton2.Checktf.Checked = My.Settings.Checktf2
                MadFoton2.Textnft.Text = My.Settings.Textnft2
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo2
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla2
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp2
                MadFoton2.Textted.Text = My.Settings.Textted2
                MadFoton2.Texttpf.Text = My.Settings.Texttpf2
                MadFoton2.Texttaf.Text = My.Settings.Texttaf2

                ' The slot number is written literally into the message text. A copied branch must
                ' have its number changed here as well as in the radio button, name box and every
                ' setting name.
                MsgBox("Datos cargados de Configuración 2", MsgBoxStyle.Information, "Realizado")
            Else
                ' The empty-slot warning is the same text in every branch and does not say which
                ' slot was chosen.
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM3.Checked = True Then
            ' Each branch pairs its radio button with the name box and settings that share its
            ' number, here RadioBSCM3, TextSC3 and the settings ending in 3. A mismatch would load
            ' one slot while checking the name of another.
            If Not TextSC3.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos3
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd3
                MadFoton2.TextNP.Text = My.Settings.TextNP3
                MadFoton2.TextmmP.Text = My.Settings.TextmmP3
                MadFoton2.TextDmm.Text = My.Settings.TextDmm3
                MadFoton2.TextDT.Text = My.Settings.TextDT3
                MadFoton2.LabelV.Text = My.Settings.LabelV3
                ' This handler never calls My.Settings.Save. Whether the "10" written here reaches
                ' disk depends on when the settings are saved.
                If My.Settings.TrackBarV3 = "" Then My.Settings.TrackBarV3 = "10"
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV3
                MadFoton2.Checktf.Checked = My.Settings.Checktf3
                MadFoton2.Textnft.Text = My.Settings.Textnft3
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo3
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla3
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp3
                MadFoton2.Textted.Text = My.Settings.Textted3
                MadFoton2.Texttpf.Text = My.Settings.Texttpf3
                MadFoton2.Texttaf.Text = My.Settings.Texttaf3

                ' The message appears only after the loop of assignments finishes, so seeing it
                ' means all sixteen controls were set from slot 3.
                MsgBox("Datos cargados de Configuración 3", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM4.Checked = True Then
            ' The test compares the name box on this form, not a stored name setting. A slot whose
            ' settings hold values but whose TextSC4 box is empty is treated as empty.
            If Not TextSC4.Text = "" Then
                ' The restored port text is not checked against the combo's items, so a port
                ' stored earlier is shown even if the list no longer contains it.
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos4
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd4
                MadFoton2.TextNP.Text = My.Settings.TextNP4
                MadFoton2.TextmmP.Text = My.Settings.TextmmP4
                MadFoton2.TextDmm.Text = My.Settings.TextDmm4
                MadFoton2.TextDT.Text = My.Settings.TextDT4
                MadFoton2.LabelV.Text = My.Settings.LabelV4
                If My.Settings.TrackBarV4 = "" Then My.Settings.TrackBarV4 = "10"
                ' Setting Value raises TrackBarV's ValueChanged event when the value differs from
                ' the current one. Any such handler on the main form therefore runs here, after
                ' LabelV has already been set from the slot.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV4
                MadFoton2.Checktf.Checked = My.Settings.Checktf4
                MadFoton2.Textnft.Text = My.Settings.Textnft4
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo4
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla4
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp4
                MadFoton2.Textted.Text = My.Settings.Textted4
                MadFoton2.Texttpf.Text = My.Settings.Texttpf4
                MadFoton2.Texttaf.Text = My.Settings.Texttaf4

                ' A later failure on the main form cannot undo this message, because it is shown
                ' only after every control has been assigned.
                MsgBox("Datos cargados de Configuración 4", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM5.Checked = True Then
            ' Slot 5 repeats the slot 1 steps. Slots are independent, and loading one never reads
            ' or changes another slot's settings.
            If Not TextSC5.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos5
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd5
                MadFoton2.TextNP.Text = My.Settings.TextNP5
                MadFoton2.TextmmP.Text = My.Settings.TextmmP5
                MadFoton2.TextDmm.Text = My.Settings.TextDmm5
                MadFoton2.TextDT.Text = My.Settings.TextDT5
                MadFoton2.LabelV.Text = My.Settings.LabelV5
                If My.Settings.TrackBarV5 = "" Then My.Settings.TrackBarV5 = "10"
                ' If the stored speed equals TrackBarV's current value, the assignment changes
                ' nothing and no ValueChanged event follows.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV5
                MadFoton2.Checktf.Checked = My.Settings.Checktf5
                MadFoton2.Textnft.Text = My.Settings.Textnft5
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo5
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla5
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp5
                MadFoton2.Textted.Text = My.Settings.Textted5
                MadFoton2.Texttpf.Text = My.Settings.Texttpf5
                MadFoton2.Texttaf.Text = My.Settings.Texttaf5

                MsgBox("Datos cargados de Configuración 5", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM6.Checked = True Then
            ' Only the checked radio button matters. Because the chain is ElseIf, a higher slot
            ' such as 6 is reached only when slots 1 to 5 are all unchecked.
            If Not TextSC6.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos6
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd6
                MadFoton2.TextNP.Text = My.Settings.TextNP6
                MadFoton2.TextmmP.Text = My.Settings.TextmmP6
                MadFoton2.TextDmm.Text = My.Settings.TextDmm6
                MadFoton2.TextDT.Text = My.Settings.TextDT6
                MadFoton2.LabelV.Text = My.Settings.LabelV6
                ' The "10" default is used only when the stored text is exactly empty. Text such
                ' as " " is not empty, fails the Integer conversion below and throws.
                If My.Settings.TrackBarV6 = "" Then My.Settings.TrackBarV6 = "10"
                ' The default "10" must itself lie within TrackBarV's range. If it does not, an
                ' empty slot still throws on this line after the default has been written into the
                ' settings.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV6
                MadFoton2.Checktf.Checked = My.Settings.Checktf6
                MadFoton2.Textnft.Text = My.Settings.Textnft6
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo6
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla6
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp6
                MadFoton2.Textted.Text = My.Settings.Textted6
                MadFoton2.Texttpf.Text = My.Settings.Texttpf6
                MadFoton2.Texttaf.Text = My.Settings.Texttaf6

                MsgBox("Datos cargados de Configuración 6", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM7.Checked = True Then
            ' Slot 7 follows the same pattern. Its name box TextSC7 is again the only gate before
            ' the main form is overwritten.
            If Not TextSC7.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos7
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd7
                MadFoton2.TextNP.Text = My.Settings.TextNP7
                MadFoton2.TextmmP.Text = My.Settings.TextmmP7
                MadFoton2.TextDmm.Text = My.Settings.TextDmm7
                MadFoton2.TextDT.Text = My.Settings.TextDT7
                MadFoton2.LabelV.Text = My.Settings.LabelV7
                If My.Settings.TrackBarV7 = "" Then My.Settings.TrackBarV7 = "10"
                ' The implicit conversion goes through a number and rounds to the nearest even
                ' integer, so "7.6" becomes 8 and "2.5" becomes 2 before the range check.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV7
                MadFoton2.Checktf.Checked = My.Settings.Checktf7
                MadFoton2.Textnft.Text = My.Settings.Textnft7
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo7
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla7
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp7
                MadFoton2.Textted.Text = My.Settings.Textted7
                MadFoton2.Texttpf.Text = My.Settings.Texttpf7
                MadFoton2.Texttaf.Text = My.Settings.Texttaf7

                MsgBox("Datos cargados de Configuración 7", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM8.Checked = True Then
            ' Slot 8 repeats the same steps. An edit to one branch's field list has to be made in
            ' all twelve, or the slots will load different sets of fields.
            If Not TextSC8.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos8
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd8
                MadFoton2.TextNP.Text = My.Settings.TextNP8
                MadFoton2.TextmmP.Text = My.Settings.TextmmP8
                MadFoton2.TextDmm.Text = My.Settings.TextDmm8
                MadFoton2.TextDT.Text = My.Settings.TextDT8
                MadFoton2.LabelV.Text = My.Settings.LabelV8
                ' The default is written under this slot's own setting, TrackBarV8, so an empty
                ' speed in one slot does not change any other slot.
                If My.Settings.TrackBarV8 = "" Then My.Settings.TrackBarV8 = "10"
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV8
                MadFoton2.Checktf.Checked = My.Settings.Checktf8
                MadFoton2.Textnft.Text = My.Settings.Textnft8
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo8
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla8
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp8
                MadFoton2.Textted.Text = My.Settings.Textted8
                MadFoton2.Texttpf.Text = My.Settings.Texttpf8
                MadFoton2.Texttaf.Text = My.Settings.Texttaf8

                ' Only the success message names the slot number. The unnamed-slot warning below
                ' is shared text.
                MsgBox("Datos cargados de Configuración 8", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM9.Checked = True Then
            ' Slot 9 is loaded the same way. Its TextSC9 box on this form decides whether anything
            ' is copied.
            If Not TextSC9.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos9
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd9
                MadFoton2.TextNP.Text = My.Settings.TextNP9
                MadFoton2.TextmmP.Text = My.Settings.TextmmP9
                MadFoton2.TextDmm.Text = My.Settings.TextDmm9
                MadFoton2.TextDT.Text = My.Settings.TextDT9
                MadFoton2.LabelV.Text = My.Settings.LabelV9
                ' The empty check and the conversion read the same setting, so after this line
                ' TrackBarV9 can be empty only if the assignment itself failed.
                If My.Settings.TrackBarV9 = "" Then My.Settings.TrackBarV9 = "10"
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV9
                MadFoton2.Checktf.Checked = My.Settings.Checktf9
                MadFoton2.Textnft.Text = My.Settings.Textnft9
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo9
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla9
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp9
                MadFoton2.Textted.Text = My.Settings.Textted9
                MadFoton2.Texttpf.Text = My.Settings.Texttpf9
                MadFoton2.Texttaf.Text = My.Settings.Texttaf9

                MsgBox("Datos cargados de Configuración 9", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM10.Checked = True Then
            ' From slot 10 on, the suffix has two digits, as in TextSC10, TrackBarV10 and
            ' CboPuertos10. Each setting name must carry the full number.
            If Not TextSC10.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos10
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd10
                MadFoton2.TextNP.Text = My.Settings.TextNP10
                MadFoton2.TextmmP.Text = My.Settings.TextmmP10
                MadFoton2.TextDmm.Text = My.Settings.TextDmm10
                MadFoton2.TextDT.Text = My.Settings.TextDT10
                MadFoton2.LabelV.Text = My.Settings.LabelV10
                If My.Settings.TrackBarV10 = "" Then My.Settings.TrackBarV10 = "10"
                ' A conversion or range failure here leaves the first seven controls already
                ' showing slot 10's values while the rest keep their old ones.
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV10
                MadFoton2.Checktf.Checked = My.Settings.Checktf10
                MadFoton2.Textnft.Text = My.Settings.Textnft10
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo10
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla10
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp10
                MadFoton2.Textted.Text = My.Settings.Textted10
                MadFoton2.Texttpf.Text = My.Settings.Texttpf10
                MadFoton2.Texttaf.Text = My.Settings.Texttaf10

                MsgBox("Datos cargados de Configuración 10", MsgBoxStyle.Information, "Realizado")
            Else
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM11.Checked = True Then
            ' Slot 11 is loaded the same way, gated by TextSC11.
            If Not TextSC11.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos11
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd11
                MadFoton2.TextNP.Text = My.Settings.TextNP11
                MadFoton2.TextmmP.Text = My.Settings.TextmmP11
                MadFoton2.TextDmm.Text = My.Settings.TextDmm11
                MadFoton2.TextDT.Text = My.Settings.TextDT11
                MadFoton2.LabelV.Text = My.Settings.LabelV11
                If My.Settings.TrackBarV11 = "" Then My.Settings.TrackBarV11 = "10"
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV11
                MadFoton2.Checktf.Checked = My.Settings.Checktf11
                MadFoton2.Textnft.Text = My.Settings.Textnft11
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo11
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla11
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp11
                MadFoton2.Textted.Text = My.Settings.Textted11
                MadFoton2.Texttpf.Text = My.Settings.Texttpf11
                MadFoton2.Texttaf.Text = My.Settings.Texttaf11

                MsgBox("Datos cargados de Configuración 11", MsgBoxStyle.Information, "Realizado")
            Else
                ' The Else branch does not modify My.Settings, so asking to load an unnamed slot
                ' leaves its stored values and the TrackBarV default as they were.
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        ElseIf RadioBSCM12.Checked = True Then
            ' This is the last slot branch. A thirteenth slot would need a new ElseIf placed
            ' before the final Else, along with its own radio button, name box and numbered
            ' settings.
            If Not TextSC12.Text = "" Then
                MadFoton2.CboPuertos.Text = My.Settings.CboPuertos12
                MadFoton2.CheckHAd.Checked = My.Settings.CheckHAd12
                MadFoton2.TextNP.Text = My.Settings.TextNP12
                MadFoton2.TextmmP.Text = My.Settings.TextmmP12
                MadFoton2.TextDmm.Text = My.Settings.TextDmm12
                MadFoton2.TextDT.Text = My.Settings.TextDT12
                MadFoton2.LabelV.Text = My.Settings.LabelV12
                ' The empty-speed default is applied for TrackBarV12 just as for the other eleven
                ' slots.
                If My.Settings.TrackBarV12 = "" Then My.Settings.TrackBarV12 = "10"
                MadFoton2.TrackBarV.Value = My.Settings.TrackBarV12
                MadFoton2.Checktf.Checked = My.Settings.Checktf12
                MadFoton2.Textnft.Text = My.Settings.Textnft12
                MadFoton2.ComboDisparo.Text = My.Settings.ComboDisparo12
                MadFoton2.ComboTecla.Text = My.Settings.ComboTecla12
                MadFoton2.Checkesp.Checked = My.Settings.Checkesp12
                MadFoton2.Textted.Text = My.Settings.Textted12
                MadFoton2.Texttpf.Text = My.Settings.Texttpf12
                ' Texttaf12 is the final field of the final slot. The order of the sixteen
                ' assignments is the same in all twelve branches.
                MadFoton2.Texttaf.Text = My.Settings.Texttaf12

                ' The final success message names slot 12. This message and the warning below are
                ' the only feedback this handler gives.
                MsgBox("Datos cargados de Configuración 12", MsgBoxStyle.Information, "Realizado")
            Else
                ' The main form is left as it was, and the user can still load the slot once its
                ' name box on this form is filled in.
                MsgBox("Sin nombre de Configuración, configuración vacia", MsgBoxStyle.Information, "Aviso")
            End If
        Else
            ' With no slot selected, nothing is loaded and the settings are not touched.
            MsgBox("Ninguna configuración marcada", MsgBoxStyle.Information, "Aviso")
        End If
    End Sub

End Class
