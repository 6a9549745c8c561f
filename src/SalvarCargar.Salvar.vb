Partial Public Class SalvarCargar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the main window's current parameters into the one preset slot whose radio button is
    ''' checked. Slot N has its own settings, each ending in N (CboPuertosN through TexttafN, plus
    ''' NombreN), and its own name box TextSCN. A click writes at most one slot, and writes nothing
    ''' unless that slot's name box has text.
    ''' </summary>
    Private Sub SalvarSCSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvarSCSC.Click
        ' The radio buttons are tested in order from 1 to 12 in one ElseIf chain. If more than one
        ' were checked, the lowest-numbered one would be saved and the others ignored.
        If RadioBSCM1.Checked = True Then
            ' An empty name box stops the save before any setting is touched. Only the exact empty
            ' string is refused, so a name made only of spaces passes and is stored as the
            ' preset's name.
            If Not TextSC1.Text = "" Then
                ' A non-empty stored name alone marks slot 1 as occupied; the other stored fields
                ' are never looked at. A slot whose name was saved as spaces therefore counts as
                ' occupied and asks before it is overwritten.
                If Not My.Settings.Nombre1 = "" Then

                    ' The prompt does not say which slot is meant, so the checked radio button is
                    ' the only sign of what will be replaced.
                    ' Any answer other than Yes writes nothing, and the stored preset keeps its
                    ' old name and values.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' These seventeen assignments are the whole content of a preset. The same
                        ' list appears again in the empty-slot branch and in every one of the
                        ' twelve slots. A field added or renamed here must change in all
                        ' twenty-four places, or some save paths will leave it out.
                        My.Settings.CboPuertos1 = MadFoton2.CboPuertos.Text
                        ' Check boxes are stored as their Checked Boolean, not as text.
                        My.Settings.CheckHAd1 = MadFoton2.CheckHAd.Checked
                        ' Text boxes are stored exactly as typed, with no parsing or range check.
                        ' A preset can therefore hold text that is not a number, and whatever
                        ' reads the preset back gets that raw text.
                        My.Settings.TextNP1 = MadFoton2.TextNP.Text
                        ' TextNP, TextmmP, TextDmm and TextDT each go to the setting with the same
                        ' base name plus the suffix 1. A cleared box is stored as the empty
                        ' string, and that empty string replaces whatever slot 1 held for the
                        ' field.
                        My.Settings.TextmmP1 = MadFoton2.TextmmP.Text
                        ' Text read from a Windows Forms text box comes back as a string, and a
                        ' blank box gives the empty string. Each of these string settings
                        ' therefore receives a value on every save, even when the main window's
                        ' box is blank.
                        My.Settings.TextDmm1 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT1 = MadFoton2.TextDT.Text
                        ' Both the speed label's text and the track bar's integer Value are
                        ' stored, so each one can be restored on its own.
                        My.Settings.LabelV1 = MadFoton2.LabelV.Text
                        ' TrackBarV.Value is an Integer that the track bar keeps between its
                        ' Minimum and Maximum, because the control rejects values outside that
                        ' range. Unlike the text fields above, this setting cannot receive
                        ' non-numeric text from the form.
                        My.Settings.TrackBarV1 = MadFoton2.TrackBarV.Value
                        ' Checked reads True for both the checked and the indeterminate state of a
                        ' check box. If Checktf allows three states, the indeterminate state is
                        ' stored as True and cannot be told apart when the preset is read back.
                        My.Settings.Checktf1 = MadFoton2.Checktf.Checked
                        ' Textnft1 is written whatever Checktf1 holds. No field is skipped because
                        ' of another field's state, so every save replaces all sixteen value
                        ' fields.
                        My.Settings.Textnft1 = MadFoton2.Textnft.Text
                        ' Combo boxes are saved by their Text, not by their selected index. The
                        ' stored value is whatever the box shows at the moment of saving.
                        My.Settings.ComboDisparo1 = MadFoton2.ComboDisparo.Text
                        ' With the DropDownList style and no item selected, a combo box's Text is
                        ' empty, and ComboTecla1 receives that empty string. With an editable
                        ' style, typed text that is not in the list is stored exactly as typed.
                        My.Settings.ComboTecla1 = MadFoton2.ComboTecla.Text
                        ' Checkesp1, CheckHAd1 and Checktf1 are the three Boolean fields of a
                        ' preset. Every other value except the track bar's Integer is stored as a
                        ' string.
                        My.Settings.Checkesp1 = MadFoton2.Checkesp.Checked
                        ' Textted, Texttpf and Texttaf are copied verbatim. Leading and trailing
                        ' spaces are kept, because Text is not trimmed before it is assigned.
                        My.Settings.Textted1 = MadFoton2.Textted.Text
                        My.Settings.Texttpf1 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf1 = MadFoton2.Texttaf.Text
                        ' The name is written after the fields. From here on, slot 1 counts as
                        ' occupied, so the next save to it will ask for confirmation.
                        My.Settings.Nombre1 = TextSC1.Text
                        ' Save writes all user-scoped settings at once, so any other setting
                        ' already changed in memory is persisted together with this preset.
                        My.Settings.Save()
                        ' The slot number in this message must match the suffix of the settings
                        ' written above it.
                        MsgBox("Datos salvados en Configuración 1", MsgBoxStyle.Information, "Realizado")

                    Else
                        ' Shown for No. Slot 1 is left exactly as it was.
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' Slot 1 has no stored name, so it is written without asking. This list must
                    ' stay identical to the one in the confirmed branch above.
                    My.Settings.CboPuertos1 = MadFoton2.CboPuertos.Text
                    ' This branch is also taken when Nombre1 is Nothing, because the Visual Basic
                    ' = operator treats Nothing and the empty string as equal. A name setting that
                    ' was never assigned therefore counts as an empty slot.
                    My.Settings.CheckHAd1 = MadFoton2.CheckHAd.Checked
                    ' TextNP1 is written from the same control in both branches of slot 1. A
                    ' preset written without a prompt cannot be told apart from one written after
                    ' Yes.
                    My.Settings.TextNP1 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP1 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm1 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT1 = MadFoton2.TextDT.Text
                    ' LabelV1 and TrackBarV1 come from two controls read one after the other.
                    ' Nothing here checks that the label text agrees with the track bar's Value,
                    ' so the preset keeps both as they stood, whether they match or not.
                    My.Settings.LabelV1 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV1 = MadFoton2.TrackBarV.Value
                    ' Checktf1 is written as False when the box is clear, so a save never leaves
                    ' an old True in place for this field.
                    My.Settings.Checktf1 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft1 = MadFoton2.Textnft.Text
                    ' ComboDisparo1 takes the combo box's displayed text. If the item list of
                    ' ComboDisparo is later refilled, the stored text may no longer match any
                    ' item.
                    My.Settings.ComboDisparo1 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla1 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp1 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted1 = MadFoton2.Textted.Text
                    My.Settings.Texttpf1 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf1 = MadFoton2.Texttaf.Text
                    ' Once this line runs, Nombre1 is non-empty. A second click on slot 1 then
                    ' goes to the overwrite prompt, even when the name and all the values are the
                    ' same.
                    My.Settings.Nombre1 = TextSC1.Text
                    ' Without this call the new values would stay in memory for this session only
                    ' and be gone after a restart. Each writing branch calls it once, right after
                    ' the name is set.
                    My.Settings.Save()
                    ' This message appears only after Save returns, so it is shown only when the
                    ' write to disk did not throw.
                    MsgBox("Datos salvados en Configuración 1", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                ' Reached when slot 1 is checked but its name box is empty. No setting is written.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If


        ElseIf RadioBSCM2.Checked = True Then
            ' Slot 2 follows the same rules as slot 1, reading TextSC2 and writing only the
            ' settings that end in 2. A copied block must change every suffix, the name box and
            ' the number in the message together.
            If Not TextSC2.Text = "" Then

                ' Whether slot 2 is occupied is decided by Nombre2 alone.
                If Not My.Settings.Nombre2 = "" Then

                    ' An overwrite replaces every field of the slot with the current values.
                    ' Nothing from the old preset is kept or merged.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' Every slot reads the same MadFoton2 controls and differs only in the
                        ' setting suffix. Saving slot 2 and then slot 1, without changing the main
                        ' window in between, stores two identical presets under their own names.
                        My.Settings.CboPuertos2 = MadFoton2.CboPuertos.Text
                        ' CheckHAd2 stores the Boolean as it stands. A preset saved with CheckHAd
                        ' unticked holds False rather than keeping its earlier value, so the
                        ' previous slot 2 setting is lost.
                        My.Settings.CheckHAd2 = MadFoton2.CheckHAd.Checked
                        ' TextNP2 keeps the text of TextNP as typed. A value such as "12 " with a
                        ' trailing space is stored with the space still in it.
                        My.Settings.TextNP2 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP2 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm2 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT2 = MadFoton2.TextDT.Text
                        My.Settings.LabelV2 = MadFoton2.LabelV.Text
                        ' TrackBarV2 receives an Integer while the fields around it receive
                        ' strings or Booleans. The TrackBarVN settings therefore need a type that
                        ' accepts an Integer, and that type has to match in all twelve slots.
                        My.Settings.TrackBarV2 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf2 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft2 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo2 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla2 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp2 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted2 = MadFoton2.Textted.Text
                        My.Settings.Texttpf2 = MadFoton2.Texttpf.Text
                        ' Texttaf2 completes the values. The block from CboPuertos2 to Texttaf2
                        ' has no early exit, so either all of these fields are assigned or, if a
                        ' read throws, the ones already assigned stay in memory unsaved.
                        My.Settings.Texttaf2 = MadFoton2.Texttaf.Text
                        ' Nombre2 takes the text now in TextSC2, so confirming an overwrite can
                        ' also rename the preset.
                        My.Settings.Nombre2 = TextSC2.Text
                        ' If Save throws, nothing here catches it. The success message is then
                        ' skipped, but the values already assigned stay in memory for the rest of
                        ' the session.
                        My.Settings.Save()
                        ' The return value of this information box is ignored. The handler ends
                        ' once the user closes it.
                        MsgBox("Datos salvados en Configuración 2", MsgBoxStyle.Information, "Realizado")

                    Else
                        ' No writes nothing and skips Save. Other settings changed in memory
                        ' elsewhere are therefore not persisted by this click either.
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If

                Else

                    ' Empty slot 2: written without a prompt, using the same list as the confirmed
                    ' branch.
                    My.Settings.CboPuertos2 = MadFoton2.CboPuertos.Text
                    ' Worked case: Nombre2 is empty, CheckHAd is ticked and TextSC2 holds "Macro".
                    ' One click sets CheckHAd2 to True, fills the other value fields, sets Nombre2
                    ' to "Macro" and saves, all without a prompt.
                    My.Settings.CheckHAd2 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP2 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP2 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm2 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT2 = MadFoton2.TextDT.Text
                    My.Settings.LabelV2 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV2 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf2 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft2 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo2 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla2 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp2 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted2 = MadFoton2.Textted.Text
                    My.Settings.Texttpf2 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf2 = MadFoton2.Texttaf.Text
                    ' Nothing changes TextSC2 after this line, so the box and Nombre2 hold the
                    ' same text until the user edits the box again.
                    My.Settings.Nombre2 = TextSC2.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 2", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                ' Load put Nombre2 into this box, so an empty box here means that either the
                ' stored name was empty or the user cleared it. Clearing the box does not delete
                ' the slot; it only blocks saving into it.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        ElseIf RadioBSCM3.Checked = True Then
            ' Slot 3 reads TextSC3 and writes only the settings that end in 3.
            If Not TextSC3.Text = "" Then

                ' Occupancy of slot 3 depends only on Nombre3.
                If Not My.Settings.Nombre3 = "" Then

                    ' This prompt is the only point where the user can back out of replacing slot
                    ' 3. After Yes, all seventeen settings are assigned in sequence with no
                    ' further check.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        My.Settings.CboPuertos3 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd3 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP3 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP3 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm3 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT3 = MadFoton2.TextDT.Text
                        My.Settings.LabelV3 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV3 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf3 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft3 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo3 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla3 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp3 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted3 = MadFoton2.Textted.Text
                        My.Settings.Texttpf3 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf3 = MadFoton2.Texttaf.Text
                        ' Saving sets the name last, the same way as in the other slots.
                        My.Settings.Nombre3 = TextSC3.Text
                        ' Save runs after Nombre3 is assigned, so the name and the values reach
                        ' disk in one call, and a restart finds them together.
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 3", MsgBoxStyle.Information, "Realizado")

                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' With Nombre3 empty, the first save into slot 3 succeeds in one click. Only
                    ' later saves to the same slot meet the prompt.
                    My.Settings.CboPuertos3 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd3 = MadFoton2.CheckHAd.Checked
                    ' TextNP3 receives the same raw text that a confirmed overwrite would store.
                    ' The missing prompt changes nothing about what is written.
                    My.Settings.TextNP3 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP3 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm3 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT3 = MadFoton2.TextDT.Text
                    My.Settings.LabelV3 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV3 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf3 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft3 = MadFoton2.Textnft.Text
                    ' ComboDisparo3 and, on the next line, ComboTecla3 both store displayed text.
                    ' If either box shows nothing, the empty string is saved for that field.
                    My.Settings.ComboDisparo3 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla3 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp3 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted3 = MadFoton2.Textted.Text
                    My.Settings.Texttpf3 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf3 = MadFoton2.Texttaf.Text
                    ' After a restart, Load shows this name in TextSC3. That displayed name is how
                    ' the form shows that slot 3 is taken.
                    My.Settings.Nombre3 = TextSC3.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 3", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                ' The test looks at TextSC3 only, so a missing name is reported even when slot 3
                ' already holds a stored preset.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        ElseIf RadioBSCM4.Checked = True Then
            ' Slot 4 reads TextSC4 and writes only the settings that end in 4.
            If Not TextSC4.Text = "" Then
                ' Names are not compared across slots, so two presets can be saved under the same
                ' name.
                If Not My.Settings.Nombre4 = "" Then

                    ' Confirmation depends on Nombre4 alone. If TextSC4 still shows the stored
                    ' name, Yes replaces the values and writes the same name back unchanged.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        My.Settings.CboPuertos4 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd4 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP4 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP4 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm4 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT4 = MadFoton2.TextDT.Text
                        My.Settings.LabelV4 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV4 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf4 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft4 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo4 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla4 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp4 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted4 = MadFoton2.Textted.Text
                        My.Settings.Texttpf4 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf4 = MadFoton2.Texttaf.Text
                        ' TextSC4 is read at click time, not taken from what Load put there. An
                        ' edited box therefore renames the preset in the same step that replaces
                        ' its values.
                        My.Settings.Nombre4 = TextSC4.Text
                        ' A confirmed overwrite of slot 4 shows two dialogs in all: the
                        ' confirmation before the writes and this message after Save.
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 4", MsgBoxStyle.Information, "Realizado")

                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else

                    ' The empty branch of slot 4 repeats the confirmed list line for line. The two
                    ' paths differ only in the prompt.
                    My.Settings.CboPuertos4 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd4 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP4 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP4 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm4 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT4 = MadFoton2.TextDT.Text
                    My.Settings.LabelV4 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV4 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf4 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft4 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo4 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla4 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp4 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted4 = MadFoton2.Textted.Text
                    My.Settings.Texttpf4 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf4 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre4 = TextSC4.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 4", MsgBoxStyle.Information, "Realizado")
                End If

            Else
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        ElseIf RadioBSCM5.Checked = True Then
            ' Slot 5 reads TextSC5 and writes only the settings that end in 5.
            If Not TextSC5.Text = "" Then

                ' Nombre5 is read from the in-memory settings. A name saved to slot 5 earlier in
                ' this session therefore already counts as occupied, before any restart.
                If Not My.Settings.Nombre5 = "" Then

                    ' Two dialogs appear on this path: this prompt, then either the success
                    ' message or the cancel message.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' On Yes the writes begin at once. With slot 5 already holding a preset,
                        ' every field from CboPuertos5 through Nombre5 is replaced.
                        My.Settings.CboPuertos5 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd5 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP5 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP5 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm5 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT5 = MadFoton2.TextDT.Text
                        My.Settings.LabelV5 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV5 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf5 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft5 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo5 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla5 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp5 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted5 = MadFoton2.Textted.Text
                        My.Settings.Texttpf5 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf5 = MadFoton2.Texttaf.Text
                        My.Settings.Nombre5 = TextSC5.Text
                        ' If Save throws here, the success message is skipped and the new slot 5
                        ' values stay in memory. A later successful Save from any slot then writes
                        ' them too, because Save persists all user-scoped settings together.
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 5", MsgBoxStyle.Information, "Realizado")

                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' Empty slot 5 is filled from the main window as it stands at this click. No
                    ' earlier snapshot is involved.
                    My.Settings.CboPuertos5 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd5 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP5 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP5 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm5 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT5 = MadFoton2.TextDT.Text
                    My.Settings.LabelV5 = MadFoton2.LabelV.Text
                    ' TrackBarV5 is written from Value, an Integer. With the track bar at, say,
                    ' position 25, the setting becomes 25, while LabelV5 above keeps whatever text
                    ' the label showed.
                    My.Settings.TrackBarV5 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf5 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft5 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo5 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla5 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp5 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted5 = MadFoton2.Textted.Text
                    My.Settings.Texttpf5 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf5 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre5 = TextSC5.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 5", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        ElseIf RadioBSCM6.Checked = True Then

            ' Slot 6 reads TextSC6 and writes only the settings that end in 6.
            If Not TextSC6.Text = "" Then

                ' Comparing with = "" treats a Nothing setting as empty, so slot 6 asks before
                ' overwriting only when it holds a non-empty stored name.
                If Not My.Settings.Nombre6 = "" Then

                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        My.Settings.CboPuertos6 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd6 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP6 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP6 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm6 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT6 = MadFoton2.TextDT.Text
                        My.Settings.LabelV6 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV6 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf6 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft6 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo6 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla6 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp6 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted6 = MadFoton2.Textted.Text
                        My.Settings.Texttpf6 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf6 = MadFoton2.Texttaf.Text
                        ' The name is taken from TextSC6 on this form, not from MadFoton2. The
                        ' preset's values and its name therefore come from two different windows.
                        My.Settings.Nombre6 = TextSC6.Text
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 6", MsgBoxStyle.Information, "Realizado")

                    Else
                        ' TextSC6 keeps whatever the user typed, so clicking again asks the same
                        ' question.
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If

                Else
                    ' This branch writes slot 6 either for the first time or again after Nombre6
                    ' was emptied. The code handles both cases the same way.
                    My.Settings.CboPuertos6 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd6 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP6 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP6 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm6 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT6 = MadFoton2.TextDT.Text
                    My.Settings.LabelV6 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV6 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf6 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft6 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo6 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla6 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp6 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted6 = MadFoton2.Textted.Text
                    My.Settings.Texttpf6 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf6 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre6 = TextSC6.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 6", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        ElseIf RadioBSCM7.Checked = True Then

            ' Slot 7 reads TextSC7 and writes only the settings that end in 7.
            If Not TextSC7.Text = "" Then

                ' Slot 7 is reached only when RadioBSCM1 to RadioBSCM6 are all unchecked, because
                ' the ElseIf chain stops at the first checked button.
                If Not My.Settings.Nombre7 = "" Then

                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' The overwrite list for slot 7 matches slots 1 to 6 field for field. No
                        ' slot stores more or fewer fields than another.
                        My.Settings.CboPuertos7 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd7 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP7 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP7 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm7 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT7 = MadFoton2.TextDT.Text
                        My.Settings.LabelV7 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV7 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf7 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft7 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo7 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla7 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp7 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted7 = MadFoton2.Textted.Text
                        My.Settings.Texttpf7 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf7 = MadFoton2.Texttaf.Text
                        ' Example: with TextSC7 set to "Panorama" and Yes answered, Nombre7
                        ' changes from its old text to "Panorama", and TextSC7 shows that name the
                        ' next time Load runs.
                        My.Settings.Nombre7 = TextSC7.Text
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 7", MsgBoxStyle.Information, "Realizado")
                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If

                Else
                    ' The first save of slot 7 writes the same seventeen settings that an
                    ' overwrite would. Every slot named through this handler therefore also has
                    ' all sixteen value fields assigned in the same click.
                    My.Settings.CboPuertos7 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd7 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP7 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP7 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm7 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT7 = MadFoton2.TextDT.Text
                    My.Settings.LabelV7 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV7 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf7 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft7 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo7 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla7 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp7 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted7 = MadFoton2.Textted.Text
                    My.Settings.Texttpf7 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf7 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre7 = TextSC7.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 7", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                ' TextSC7 is empty here, so the click ends with this warning, and slot 7 stays as
                ' it was, stored name included.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If


        ElseIf RadioBSCM8.Checked = True Then
            ' Slot 8 reads TextSC8 and writes only the settings that end in 8.
            If Not TextSC8.Text = "" Then

                ' Nombre8 is the only stored field checked before writing. The sixteen value
                ' fields of slot 8 are overwritten without being read.
                If Not My.Settings.Nombre8 = "" Then

                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        My.Settings.CboPuertos8 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd8 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP8 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP8 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm8 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT8 = MadFoton2.TextDT.Text
                        My.Settings.LabelV8 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV8 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf8 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft8 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo8 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla8 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp8 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted8 = MadFoton2.Textted.Text
                        My.Settings.Texttpf8 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf8 = MadFoton2.Texttaf.Text
                        My.Settings.Nombre8 = TextSC8.Text
                        ' Load fills TextSC8 from Nombre8 only when the form loads. After this
                        ' Save the box already matches the stored name, so no reload is needed.
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 8", MsgBoxStyle.Information, "Realizado")
                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' With a name present and Nombre8 empty, nothing stops the write. The values
                    ' are not checked for completeness, so a preset can be saved while fields in
                    ' the main window are still blank.
                    My.Settings.CboPuertos8 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd8 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP8 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP8 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm8 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT8 = MadFoton2.TextDT.Text
                    My.Settings.LabelV8 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV8 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf8 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft8 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo8 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla8 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp8 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted8 = MadFoton2.Textted.Text
                    My.Settings.Texttpf8 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf8 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre8 = TextSC8.Text
                    My.Settings.Save()
                    ' The empty-slot path shows exactly one dialog, this one, because no
                    ' confirmation is asked.
                    MsgBox("Datos salvados en Configuración 8", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        ElseIf RadioBSCM9.Checked = True Then

            ' Slot 9 reads TextSC9 and writes only the settings that end in 9.
            If Not TextSC9.Text = "" Then

                If Not My.Settings.Nombre9 = "" Then

                    ' Reaching this prompt means three checks have passed: slot 9 is checked,
                    ' TextSC9 is not empty and Nombre9 is not empty.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' The old values of slot 9 are replaced without being read. After Save
                        ' there is no way back to them unless they were also saved in another
                        ' slot.
                        My.Settings.CboPuertos9 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd9 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP9 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP9 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm9 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT9 = MadFoton2.TextDT.Text
                        My.Settings.LabelV9 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV9 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf9 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft9 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo9 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla9 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp9 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted9 = MadFoton2.Textted.Text
                        My.Settings.Texttpf9 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf9 = MadFoton2.Texttaf.Text
                        My.Settings.Nombre9 = TextSC9.Text
                        My.Settings.Save()
                        ' Reached after Yes. Slot 9 now holds the main window's values as they
                        ' were when this branch began.
                        MsgBox("Datos salvados en Configuración 9", MsgBoxStyle.Information, "Realizado")
                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' Slot 9 is written directly here: Nombre9 was empty or Nothing, TextSC9 is
                    ' not empty, and the values come from the main window at this moment.
                    My.Settings.CboPuertos9 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd9 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP9 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP9 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm9 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT9 = MadFoton2.TextDT.Text
                    My.Settings.LabelV9 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV9 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf9 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft9 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo9 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla9 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp9 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted9 = MadFoton2.Textted.Text
                    My.Settings.Texttpf9 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf9 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre9 = TextSC9.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 9", MsgBoxStyle.Information, "Realizado")
                End If
            Else
                ' Slot 9 with an empty name box gives one information dialog and changes no
                ' setting.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If


        ElseIf RadioBSCM10.Checked = True Then

            ' From slot 10 on, the suffix has two digits (CboPuertos10, Nombre10), and the message
            ' text must carry the same two-digit number.
            If Not TextSC10.Text = "" Then

                ' Nombre10 follows the same emptiness rule as the single-digit slots. Both Nothing
                ' and the empty string send the click to the no-prompt branch below.
                If Not My.Settings.Nombre10 = "" Then

                    ' The question is the same for every slot. With slot 10 checked, Yes replaces
                    ' slot 10 and nothing else.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' CboPuertos10 is a setting of its own, separate from CboPuertos1. Only
                        ' the suffix tells the slots apart.
                        My.Settings.CboPuertos10 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd10 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP10 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP10 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm10 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT10 = MadFoton2.TextDT.Text
                        ' LabelV10 is copied from the label's text as it stands at this click. The
                        ' user cannot type into a label, so its value is whatever code last put
                        ' there.
                        My.Settings.LabelV10 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV10 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf10 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft10 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo10 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla10 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp10 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted10 = MadFoton2.Textted.Text
                        My.Settings.Texttpf10 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf10 = MadFoton2.Texttaf.Text
                        My.Settings.Nombre10 = TextSC10.Text
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 10", MsgBoxStyle.Information, "Realizado")

                    Else
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' Empty slot 10 is written in one step, in the same way as slots 1 to 9.
                    My.Settings.CboPuertos10 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd10 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP10 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP10 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm10 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT10 = MadFoton2.TextDT.Text
                    My.Settings.LabelV10 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV10 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf10 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft10 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo10 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla10 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp10 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted10 = MadFoton2.Textted.Text
                    My.Settings.Texttpf10 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf10 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre10 = TextSC10.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 10", MsgBoxStyle.Information, "Realizado")

                End If
            Else
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If


        ElseIf RadioBSCM11.Checked = True Then
            ' Slot 11 reads TextSC11 and writes only the settings that end in 11.
            If Not TextSC11.Text = "" Then

                If Not My.Settings.Nombre11 = "" Then

                    ' Answering No leaves the stored name in Nombre11 while TextSC11 may show a
                    ' different, edited name. The box is not reset to the stored one.
                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        My.Settings.CboPuertos11 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd11 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP11 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP11 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm11 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT11 = MadFoton2.TextDT.Text
                        My.Settings.LabelV11 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV11 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf11 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft11 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo11 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla11 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp11 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted11 = MadFoton2.Textted.Text
                        My.Settings.Texttpf11 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf11 = MadFoton2.Texttaf.Text
                        My.Settings.Nombre11 = TextSC11.Text
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 11", MsgBoxStyle.Information, "Realizado")
                    Else
                        ' After No, Nombre11 and all the slot 11 values stay as they were loaded
                        ' or last saved.
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If
                Else
                    ' Empty slot 11 goes straight to the writes. The text in TextSC11 becomes the
                    ' stored name, and nothing else is asked.
                    My.Settings.CboPuertos11 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd11 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP11 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP11 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm11 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT11 = MadFoton2.TextDT.Text
                    My.Settings.LabelV11 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV11 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf11 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft11 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo11 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla11 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp11 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted11 = MadFoton2.Textted.Text
                    My.Settings.Texttpf11 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf11 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre11 = TextSC11.Text
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 11", MsgBoxStyle.Information, "Realizado")
                End If
            Else
                ' With TextSC11 empty, nothing is written, whatever Nombre11 holds.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If
        ElseIf RadioBSCM12.Checked = True Then
            ' Slot 12 is the last slot. The final Else below therefore covers only the case where
            ' no radio button is checked.
            If Not TextSC12.Text = "" Then

                ' Slot 12 uses the same occupancy rule: a non-empty Nombre12 leads to the prompt,
                ' and an empty or Nothing value leads to the direct write.
                If Not My.Settings.Nombre12 = "" Then

                    If MsgBox("¿Sobreescribir configuración guardada?", MsgBoxStyle.YesNo, "ESTA SEGURO ?") = MsgBoxResult.Yes Then
                        ' Slot 12 is written from the same sixteen MadFoton2 controls as slot 1,
                        ' in the same order.
                        My.Settings.CboPuertos12 = MadFoton2.CboPuertos.Text
                        My.Settings.CheckHAd12 = MadFoton2.CheckHAd.Checked
                        My.Settings.TextNP12 = MadFoton2.TextNP.Text
                        My.Settings.TextmmP12 = MadFoton2.TextmmP.Text
                        My.Settings.TextDmm12 = MadFoton2.TextDmm.Text
                        My.Settings.TextDT12 = MadFoton2.TextDT.Text
                        My.Settings.LabelV12 = MadFoton2.LabelV.Text
                        My.Settings.TrackBarV12 = MadFoton2.TrackBarV.Value
                        My.Settings.Checktf12 = MadFoton2.Checktf.Checked
                        My.Settings.Textnft12 = MadFoton2.Textnft.Text
                        My.Settings.ComboDisparo12 = MadFoton2.ComboDisparo.Text
                        My.Settings.ComboTecla12 = MadFoton2.ComboTecla.Text
                        My.Settings.Checkesp12 = MadFoton2.Checkesp.Checked
                        My.Settings.Textted12 = MadFoton2.Textted.Text
                        My.Settings.Texttpf12 = MadFoton2.Texttpf.Text
                        My.Settings.Texttaf12 = MadFoton2.Texttaf.Text
                        ' Nombre12 is the last of the 204 settings this handler can write: twelve
                        ' slots of seventeen settings each.
                        My.Settings.Nombre12 = TextSC12.Text
                        My.Settings.Save()
                        MsgBox("Datos salvados en Configuración 12", MsgBoxStyle.Information, "Realizado")
                    Else
                        ' No on slot 12 writes nothing. The handler then ends, as every branch of
                        ' this chain does after its final message.
                        MsgBox("Cancelado", MsgBoxStyle.Information, "Cancelado")
                    End If

                Else
                    ' Empty slot 12 is written without a prompt, the same as slots 1 to 11.
                    My.Settings.CboPuertos12 = MadFoton2.CboPuertos.Text
                    My.Settings.CheckHAd12 = MadFoton2.CheckHAd.Checked
                    My.Settings.TextNP12 = MadFoton2.TextNP.Text
                    My.Settings.TextmmP12 = MadFoton2.TextmmP.Text
                    My.Settings.TextDmm12 = MadFoton2.TextDmm.Text
                    My.Settings.TextDT12 = MadFoton2.TextDT.Text
                    My.Settings.LabelV12 = MadFoton2.LabelV.Text
                    My.Settings.TrackBarV12 = MadFoton2.TrackBarV.Value
                    My.Settings.Checktf12 = MadFoton2.Checktf.Checked
                    My.Settings.Textnft12 = MadFoton2.Textnft.Text
                    My.Settings.ComboDisparo12 = MadFoton2.ComboDisparo.Text
                    My.Settings.ComboTecla12 = MadFoton2.ComboTecla.Text
                    My.Settings.Checkesp12 = MadFoton2.Checkesp.Checked
                    My.Settings.Textted12 = MadFoton2.Textted.Text
                    My.Settings.Texttpf12 = MadFoton2.Texttpf.Text
                    My.Settings.Texttaf12 = MadFoton2.Texttaf.Text
                    My.Settings.Nombre12 = TextSC12.Text
                    ' Save is called once for slot 12, right after its name, as in every other
                    ' writing branch.
                    My.Settings.Save()
                    MsgBox("Datos salvados en Configuración 12", MsgBoxStyle.Information, "Realizado")
                End If
            Else
                ' Slot 12 with an empty name box lands here, not in the final Else. The final Else
                ' is kept for the case where no slot is selected.
                MsgBox("Falta nombre da la Configuración", MsgBoxStyle.Information, "Aviso")

            End If

        Else
            ' Reached only when none of the twelve radio buttons is checked. No setting is
            ' written, and no name box is read.
            MsgBox("Ninguna configuración marcada", MsgBoxStyle.Information, "Aviso")

        End If


    End Sub

End Class
