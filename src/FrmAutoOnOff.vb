''' <summary>
''' Edits seven on/off schedule entries held in the shared CurPower object; each entry has an off
''' flag, an on flag, an off and an on frequency index, and an off and an on time. Load copies every
''' entry into its row of controls; OK copies the rows back and then calls CurPower.SaveCustom;
''' Cancel only closes. Edits therefore reach CurPower only through OK, and until then the form
''' works on its own controls rather than on live data.
''' </summary>
Public Class FrmAutoOnOff

    ''' <summary>
    ''' Runs once, when the form loads, so the controls start from whatever CurPower holds at that
    ''' moment and are not refreshed if it changes while the form is open.
    ''' </summary>
    Private Sub FrmAutoOnOff_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Control suffixes are one-based and entry indices are zero-based: row 1 maps to
        ' mPowerOnOff(0), and so on through row 7 to mPowerOnOff(6).
        chePowerOff1.Checked = CurPower.mPowerOnOff(0).mPowerOff
        chePowerON1.Checked = CurPower.mPowerOnOff(0).mPowerOn
        ' The stored frequency is used as a combo box position, so it must be -1 (no selection) or
        ' less than the item count, or the assignment throws and the rest of Load does not run.
        comPowerOff1.SelectedIndex = CurPower.mPowerOnOff(0).mPowerOffFrequency
        comPowerON1.SelectedIndex = CurPower.mPowerOnOff(0).mPowerOnFrequency
        ' DateTimePicker.Value throws if the stored time lies outside the picker's MinDate to
        ' MaxDate range, for example an uninitialised DateTime, which leaves the later rows
        ' unfilled.
        dTPowerOff1.Value = CurPower.mPowerOnOff(0).mPowerOffTime
        dTPowerON1.Value = CurPower.mPowerOnOff(0).mPowerOnTime

        chePowerOff2.Checked = CurPower.mPowerOnOff(1).mPowerOff
        chePowerOn2.Checked = CurPower.mPowerOnOff(1).mPowerOn
        comPowerOff2.SelectedIndex = CurPower.mPowerOnOff(1).mPowerOffFrequency
        comPowerOn2.SelectedIndex = CurPower.mPowerOnOff(1).mPowerOnFrequency
        dTPowerOff2.Value = CurPower.mPowerOnOff(1).mPowerOffTime
        dTPowerON2.Value = CurPower.mPowerOnOff(1).mPowerOnTime

        chePowerOff3.Checked = CurPower.mPowerOnOff(2).mPowerOff
        chePowerOn3.Checked = CurPower.mPowerOnOff(2).mPowerOn
        comPowerOff3.SelectedIndex = CurPower.mPowerOnOff(2).mPowerOffFrequency
        comPowerON3.SelectedIndex = CurPower.mPowerOnOff(2).mPowerOnFrequency
        dTPowerOff3.Value = CurPower.mPowerOnOff(2).mPowerOffTime
        dTPowerON3.Value = CurPower.mPowerOnOff(2).mPowerOnTime

        chePowerOff4.Checked = CurPower.mPowerOnOff(3).mPowerOff
        chePowerON4.Checked = CurPower.mPowerOnOff(3).mPowerOn
        comPowerOff4.SelectedIndex = CurPower.mPowerOnOff(3).mPowerOffFrequency
        comPowerON4.SelectedIndex = CurPower.mPowerOnOff(3).mPowerOnFrequency
        dTPowerOff4.Value = CurPower.mPowerOnOff(3).mPowerOffTime
        dtPowerON4.Value = CurPower.mPowerOnOff(3).mPowerOnTime

        chePowerOff5.Checked = CurPower.mPowerOnOff(4).mPowerOff
        chePowerOn5.Checked = CurPower.mPowerOnOff(4).mPowerOn
        comPowerOff5.SelectedIndex = CurPower.mPowerOnOff(4).mPowerOffFrequency
        comPowerON5.SelectedIndex = CurPower.mPowerOnOff(4).mPowerOnFrequency
        dTPowerOff5.Value = CurPower.mPowerOnOff(4).mPowerOffTime
        dTPowerON5.Value = CurPower.mPowerOnOff(4).mPowerOnTime

        chePowerOff6.Checked = CurPower.mPowerOnOff(5).mPowerOff
        chePowerOn6.Checked = CurPower.mPowerOnOff(5).mPowerOn
        comPowerOff6.SelectedIndex = CurPower.mPowerOnOff(5).mPowerOffFrequency
        comPowerON6.SelectedIndex = CurPower.mPowerOnOff(5).mPowerOnFrequency
        dTPowerOff6.Value = CurPower.mPowerOnOff(5).mPowerOffTime
        dTPowerON6.Value = CurPower.mPowerOnOff(5).mPowerOnTime

        chePowerOff7.Checked = CurPower.mPowerOnOff(6).mPowerOff
        chePowerOn7.Checked = CurPower.mPowerOnOff(6).mPowerOn
        comPowerOff7.SelectedIndex = CurPower.mPowerOnOff(6).mPowerOffFrequency
        comPowerON7.SelectedIndex = CurPower.mPowerOnOff(6).mPowerOnFrequency
        dTPowerOff7.Value = CurPower.mPowerOnOff(6).mPowerOffTime
        dTPowerON7.Value = CurPower.mPowerOnOff(6).mPowerOnTime

    End Sub

    ''' <summary>
    ''' Writes the rows back in the same order and with the same index mapping that Load read them,
    ''' so a round trip with no edits leaves every entry as it was.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        CurPower.mPowerOnOff(0).mPowerOff = chePowerOff1.Checked
        CurPower.mPowerOnOff(0).mPowerOn = chePowerON1.Checked
        ' If no item is selected, SelectedIndex is -1 and that value is stored as the frequency;
        ' Load will accept it back as an empty selection.
        CurPower.mPowerOnOff(0).mPowerOffFrequency = comPowerOff1.SelectedIndex
        CurPower.mPowerOnOff(0).mPowerOnFrequency = comPowerON1.SelectedIndex
        CurPower.mPowerOnOff(0).mPowerOffTime = dTPowerOff1.Value
        CurPower.mPowerOnOff(0).mPowerOnTime = dTPowerON1.Value

        CurPower.mPowerOnOff(1).mPowerOff = chePowerOff2.Checked
        CurPower.mPowerOnOff(1).mPowerOn = chePowerOn2.Checked
        CurPower.mPowerOnOff(1).mPowerOffFrequency = comPowerOff2.SelectedIndex
        CurPower.mPowerOnOff(1).mPowerOnFrequency = comPowerOn2.SelectedIndex
        CurPower.mPowerOnOff(1).mPowerOffTime = dTPowerOff2.Value
        CurPower.mPowerOnOff(1).mPowerOnTime = dTPowerON2.Value

        CurPower.mPowerOnOff(2).mPowerOff = chePowerOff3.Checked
        CurPower.mPowerOnOff(2).mPowerOn = chePowerOn3.Checked
        CurPower.mPowerOnOff(2).mPowerOffFrequency = comPowerOff3.SelectedIndex
        CurPower.mPowerOnOff(2).mPowerOnFrequency = comPowerON3.SelectedIndex
        CurPower.mPowerOnOff(2).mPowerOffTime = dTPowerOff3.Value
        CurPower.mPowerOnOff(2).mPowerOnTime = dTPowerON3.Value

        CurPower.mPowerOnOff(3).mPowerOff = chePowerOff4.Checked
        CurPower.mPowerOnOff(3).mPowerOn = chePowerON4.Checked
        CurPower.mPowerOnOff(3).mPowerOffFrequency = comPowerOff4.SelectedIndex
        CurPower.mPowerOnOff(3).mPowerOnFrequency = comPowerON4.SelectedIndex
        CurPower.mPowerOnOff(3).mPowerOffTime = dTPowerOff4.Value
        ' Visual Basic identifiers are case-insensitive, so dtPowerON4 here and in Load names the
        ' same picker whatever case the designer used.
        CurPower.mPowerOnOff(3).mPowerOnTime = dtPowerON4.Value

        CurPower.mPowerOnOff(4).mPowerOff = chePowerOff5.Checked
        CurPower.mPowerOnOff(4).mPowerOn = chePowerOn5.Checked
        CurPower.mPowerOnOff(4).mPowerOffFrequency = comPowerOff5.SelectedIndex
        CurPower.mPowerOnOff(4).mPowerOnFrequency = comPowerON5.SelectedIndex
        CurPower.mPowerOnOff(4).mPowerOffTime = dTPowerOff5.Value
        CurPower.mPowerOnOff(4).mPowerOnTime = dTPowerON5.Value

        CurPower.mPowerOnOff(5).mPowerOff = chePowerOff6.Checked
        CurPower.mPowerOnOff(5).mPowerOn = chePowerOn6.Checked
        CurPower.mPowerOnOff(5).mPowerOffFrequency = comPowerOff6.SelectedIndex
        CurPower.mPowerOnOff(5).mPowerOnFrequency = comPowerON6.SelectedIndex
        CurPower.mPowerOnOff(5).mPowerOffTime = dTPowerOff6.Value
        CurPower.mPowerOnOff(5).mPowerOnTime = dTPowerON6.Value

        CurPower.mPowerOnOff(6).mPowerOff = chePowerOff7.Checked
        CurPower.mPowerOnOff(6).mPowerOn = chePowerOn7.Checked
        CurPower.mPowerOnOff(6).mPowerOffFrequency = comPowerOff7.SelectedIndex
        CurPower.mPowerOnOff(6).mPowerOnFrequency = comPowerON7.SelectedIndex
        CurPower.mPowerOnOff(6).mPowerOffTime = dTPowerOff7.Value
        CurPower.mPowerOnOff(6).mPowerOnTime = dTPowerON7.Value

        ' Runs only after all seven entries have been overwritten, so SaveCustom sees the complete
        ' edited set rather than a mix of old and new rows.
        CurPower.SaveCustom()

        ' Closes only after SaveCustom returns; if it throws, the form stays open with the new
        ' values already in CurPower.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without copying the controls back, so any edits made since Load are discarded and
    ''' CurPower keeps its previous values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
