''' <summary>
''' A dialog that edits one shared integer, SetTemp, and commits it according to the AdjStatus mode
''' string. The step buttons and the track bar both change SetTemp, and the step buttons keep it
''' within the track bar's Maximum. A timer started on load redraws LabelSet from SetTemp on each
''' tick, using a fixed decimal layout chosen by AdjStatus and SourceType. On OK the value goes to
''' one of four places: a SetMV/SetMA/SetSV/SetSA slot, the current cell of one of main's grids
''' (scaled), or a Cmd_count code. Cancel stores nothing. Every way of closing runs FormClose, which
''' sets main enabled again and stops the timer.
''' </summary>
Public Class FormSet

    ''' <summary>
    ''' The value stored must use the same scale that TimerSetDis_Tick displays for the same
    ''' AdjStatus.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOk.Click
        ' FormClose runs first, so main is enabled again and the display timer stopped whichever
        ' branch below is taken.
        Call FormClose()
        ' Both thousands-step buttons are left disabled when the form closes, and nothing in this
        ' class enables them again.
        ButtonHHInc.Enabled = False
        ButtonHHDec.Enabled = False
        ' The whole-channel modes commit only when CommunicationFlag is set, and then store
        ' nothing but a Cmd_count code (6 for voltage, 7 for current); SetTemp keeps the value.
        ' With the flag off, "SetMV" matches no later branch and falls through to the Else, which
        ' clears AdjStatus.
        If AdjStatus = "SetMV" And CommunicationFlag Then
            Cmd_count = 6
        ElseIf AdjStatus = "SetMA" And CommunicationFlag Then
            Cmd_count = 7
        ElseIf AdjStatus = "SetM0V" Then
            ' Preset slots 0 to 9 take the raw integer from SetTemp with no scaling; the decimal
            ' point exists only in the label drawn by TimerSetDis_Tick.
            SetMV(0) = SetTemp
        ElseIf AdjStatus = "SetM0A" Then
            SetMA(0) = SetTemp
        ElseIf AdjStatus = "SetM1V" Then
            SetMV(1) = SetTemp
        ElseIf AdjStatus = "SetM1A" Then
            SetMA(1) = SetTemp
        ElseIf AdjStatus = "SetM2V" Then
            SetMV(2) = SetTemp
        ElseIf AdjStatus = "SetM2A" Then
            SetMA(2) = SetTemp
        ElseIf AdjStatus = "SetM3V" Then
            SetMV(3) = SetTemp
        ElseIf AdjStatus = "SetM3A" Then
            SetMA(3) = SetTemp
        ElseIf AdjStatus = "SetM4V" Then
            SetMV(4) = SetTemp
        ElseIf AdjStatus = "SetM4A" Then
            SetMA(4) = SetTemp
        ElseIf AdjStatus = "SetM5V" Then
            SetMV(5) = SetTemp
        ElseIf AdjStatus = "SetM5A" Then
            SetMA(5) = SetTemp
        ElseIf AdjStatus = "SetM6V" Then
            SetMV(6) = SetTemp
        ElseIf AdjStatus = "SetM6A" Then
            SetMA(6) = SetTemp
        ElseIf AdjStatus = "SetM7V" Then
            SetMV(7) = SetTemp
        ElseIf AdjStatus = "SetM7A" Then
            SetMA(7) = SetTemp
        ElseIf AdjStatus = "SetM8V" Then
            SetMV(8) = SetTemp
        ElseIf AdjStatus = "SetM8A" Then
            SetMA(8) = SetTemp
        ElseIf AdjStatus = "SetM9V" Then
            SetMV(9) = SetTemp
        ElseIf AdjStatus = "SetM9A" Then
            SetMA(9) = SetTemp
        ElseIf AdjStatus = "ViewVM" Then
            ' Writes into whichever cell is current in the master grid, converting tenths to units
            ' (SetTemp 123 becomes 12.3), then enables SaveMaster.
            main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp / 10
            main.SaveMaster.Enabled = True
        ElseIf AdjStatus = "ViewAM" Then
            ' The current scale depends on SourceType: types 4 and 5 use tenths (57 → 5.7), and
            ' every other type uses hundredths (57 → 0.57), matching the two ViewAM label layouts.
            If SourceType = 4 Or SourceType = 5 Then
                main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp / 10
            Else
                main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp / 100
            End If
            main.SaveMaster.Enabled = True
        ElseIf AdjStatus = "TimeM" Then
            ' Time values are stored unscaled, as the same whole number the label shows in four
            ' digits.
            main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp
            main.SaveMaster.Enabled = True
        ElseIf AdjStatus = "SetSV" And CommunicationFlag Then
            Cmd_count = 16
        ElseIf AdjStatus = "SetSA" And CommunicationFlag Then
            Cmd_count = 17
        ElseIf AdjStatus = "SetS0V" Then
            SetSV(0) = SetTemp
        ElseIf AdjStatus = "SetS0A" Then
            SetSA(0) = SetTemp
        ElseIf AdjStatus = "SetS1V" Then
            SetSV(1) = SetTemp
        ElseIf AdjStatus = "SetS1A" Then
            SetSA(1) = SetTemp
        ElseIf AdjStatus = "SetS2V" Then
            SetSV(2) = SetTemp
        ElseIf AdjStatus = "SetS2A" Then
            SetSA(2) = SetTemp
        ElseIf AdjStatus = "SetS3V" Then
            SetSV(3) = SetTemp
        ElseIf AdjStatus = "SetS3A" Then
            SetSA(3) = SetTemp
        ElseIf AdjStatus = "SetS4V" Then
            SetSV(4) = SetTemp
        ElseIf AdjStatus = "SetS4A" Then
            SetSA(4) = SetTemp
        ElseIf AdjStatus = "SetS5V" Then
            SetSV(5) = SetTemp
        ElseIf AdjStatus = "SetS5A" Then
            SetSA(5) = SetTemp
        ElseIf AdjStatus = "SetS6V" Then
            SetSV(6) = SetTemp
        ElseIf AdjStatus = "SetS6A" Then
            SetSA(6) = SetTemp
        ElseIf AdjStatus = "SetS7V" Then
            SetSV(7) = SetTemp
        ElseIf AdjStatus = "SetS7A" Then
            SetSA(7) = SetTemp
        ElseIf AdjStatus = "SetS8V" Then
            SetSV(8) = SetTemp
        ElseIf AdjStatus = "SetS8A" Then
            SetSA(8) = SetTemp
        ElseIf AdjStatus = "SetS9V" Then
            SetSV(9) = SetTemp
        ElseIf AdjStatus = "SetS9A" Then
            SetSA(9) = SetTemp
        ElseIf AdjStatus = "ViewVS" Then
            ' Slave-grid counterpart of ViewVM: tenths to units in the current cell, then
            ' SaveSlave is enabled.
            main.DataGridViewPCS.Rows(main.DataGridViewPCS.CurrentRow.Index).Cells(main.DataGridViewPCS.CurrentCell.ColumnIndex).Value = SetTemp / 10
            main.SaveSlave.Enabled = True
        ElseIf AdjStatus = "ViewAS" Then
            ' Unlike ViewAM there is no SourceType check, so slave current is always in hundredths
            ' (57 → 0.57).
            main.DataGridViewPCS.Rows(main.DataGridViewPCS.CurrentRow.Index).Cells(main.DataGridViewPCS.CurrentCell.ColumnIndex).Value = SetTemp / 100
            main.SaveSlave.Enabled = True
        ElseIf AdjStatus = "TimeS" Then
            main.DataGridViewPCS.Rows(main.DataGridViewPCS.CurrentRow.Index).Cells(main.DataGridViewPCS.CurrentCell.ColumnIndex).Value = SetTemp
            main.SaveSlave.Enabled = True
        Else
            ' Any unmatched mode, including the gated modes with CommunicationFlag off, clears
            ' AdjStatus so no stale mode remains.
            AdjStatus = ""
        End If
        ' Closing raises FormClosed, which calls FormClose again; repeating it only sets the same
        ' two flags.
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Covers closing through the window frame or from code, so main is enabled again and the timer
    ''' stopped even when neither button was used.
    ''' </summary>
    Private Sub FormSet_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call FormClose()
    End Sub

    ''' <summary>
    ''' Cancel leaves SetTemp, AdjStatus and every stored value untouched; only the dialog closes.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Call FormClose()
        ButtonHHInc.Enabled = False
        ButtonHHDec.Enabled = False
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Polls SetTemp on each tick rather than reacting to changes, so the label can lag a change by
    ''' up to one timer interval. Str gives non-negative numbers a leading space, so Mid(Str(n), 2,
    ''' 1) is the first digit, position 3 the second, and so on. Padding chosen by range gives a
    ''' fixed width.
    ''' </summary>
    Private Sub TimerSetDis_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSetDis.Tick
        If AdjStatus = "SetMV" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                ' Voltage is shown in tenths with three digits: 57 (Str " 57") shows as "05.7", 5
                ' as "00.5", and 123 as "12.3".
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "SetMA" Then
            ' For SourceType 4 or 5, current is shown in tenths with a leading space instead of a
            ' zero: 57 → " 5.7", 5 → " 0.5".
            If SourceType = 4 Or SourceType = 5 Then
                If SetTemp < 100 And SetTemp >= 10 Then
                    LabelSet.Text = " " & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = " 0." & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
                End If
            Else
                ' Other source types show current in hundredths: 57 → "0.57", 5 → "0.05", 123 →
                ' "1.23".
                If SetTemp < 100 And SetTemp >= 10 Then
                    LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
                End If
            End If

        ElseIf AdjStatus = "SetM0V" Or AdjStatus = "SetM1V" Or AdjStatus = "SetM2V" Or AdjStatus = "SetM3V" Or AdjStatus = "SetM4V" Or AdjStatus = "SetM5V" Or AdjStatus = "SetM6V" Or AdjStatus = "SetM7V" Or AdjStatus = "SetM8V" Or AdjStatus = "SetM9V" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "SetM0A" Or AdjStatus = "SetM1A" Or AdjStatus = "SetM2A" Or AdjStatus = "SetM3A" Or AdjStatus = "SetM4A" Or AdjStatus = "SetM5A" Or AdjStatus = "SetM6A" Or AdjStatus = "SetM7A" Or AdjStatus = "SetM8A" Or AdjStatus = "SetM9A" Then
            ' Preset current slots pad with "0" rather than a space for SourceType 4 or 5, so 57
            ' shows as "05.7" here but " 5.7" under SetMA.
            If SourceType = 4 Or SourceType = 5 Then
                If SetTemp < 100 And SetTemp >= 10 Then
                    LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
                End If
            Else
                If SetTemp < 100 And SetTemp >= 10 Then
                    LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
                End If
            End If
        ElseIf AdjStatus = "ViewVM" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "ViewAM" Then
            If SourceType = 4 Or SourceType = 5 Then
                If SetTemp < 100 And SetTemp >= 10 Then
                    LabelSet.Text = " " & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = " 0." & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
                End If
            Else
                If SetTemp < 100 And SetTemp >= 10 Then
                    LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
                End If
            End If

        ElseIf AdjStatus = "TimeM" Then
            ' Time is shown as four whole digits with no decimal point: 42 → "0042", 305 → "0305",
            ' 1200 → "1200".
            If SetTemp < 1000 And SetTemp >= 100 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            ElseIf SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "00" & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "000" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1) & Mid(Str(SetTemp), 5, 1)
            End If
        ElseIf AdjStatus = "SetSV" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "SetSA" Then
            ' Slave current has no SourceType branch and is always in hundredths: 57 → "0.57", 5 →
            ' "0.05".
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "SetS0V" Or AdjStatus = "SetS1V" Or AdjStatus = "SetS2V" Or AdjStatus = "SetS3V" Or AdjStatus = "SetS4V" Or AdjStatus = "SetS5V" Or AdjStatus = "SetS6V" Or AdjStatus = "SetS7V" Or AdjStatus = "SetS8V" Or AdjStatus = "SetS9V" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "SetS0A" Or AdjStatus = "SetS1A" Or AdjStatus = "SetS2A" Or AdjStatus = "SetS3A" Or AdjStatus = "SetS4A" Or AdjStatus = "SetS5A" Or AdjStatus = "SetS6A" Or AdjStatus = "SetS7A" Or AdjStatus = "SetS8A" Or AdjStatus = "SetS9A" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "ViewVS" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "ViewAS" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStatus = "TimeS" Then
            If SetTemp < 1000 And SetTemp >= 100 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            ElseIf SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "00" & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "000" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1) & Mid(Str(SetTemp), 5, 1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shared by OK, Cancel and FormClosed; without it main is not enabled again and the timer
    ''' keeps rewriting LabelSet after the dialog is gone.
    ''' </summary>
    Private Sub FormClose()
        main.Enabled = True
        TimerSetDis.Enabled = False
    End Sub

    Private Sub FormSet_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The display refresh starts only once the form has loaded; FormClose is what stops it.
        TimerSetDis.Enabled = True
    End Sub

    ''' <summary>
    ''' Dragging the track bar is the other way to change SetTemp. The step buttons also end by
    ''' assigning TrackBar_adj.Value, which raises this event and writes the same value back into
    ''' SetTemp.
    ''' </summary>
    Private Sub TrackBar_adj_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TrackBar_adj.ValueChanged
        SetTemp = TrackBar_adj.Value
    End Sub

    Private Sub ButtonHInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHInc.Click
        ' Clamps to Maximum because setting TrackBar.Value above Maximum throws. With Maximum 300,
        ' 150 becomes 250, but 250 (not below 200) becomes 300.
        If SetTemp < TrackBar_adj.Maximum - 100 Then
            SetTemp = SetTemp + 100
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonHHInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHHInc.Click
        ' The same clamp in steps of 1000: with Maximum 2500, 1200 becomes 2200 and 1600 becomes
        ' 2500.
        If SetTemp < TrackBar_adj.Maximum - 1000 Then
            SetTemp = SetTemp + 1000
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonHDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHDec.Click
        ' Subtracts only when at least 100 remains, so the value never drops below zero; otherwise
        ' it is left as it is. In the time modes a result of 0 is raised to 1, so 100 becomes 1
        ' rather than 0.
        If SetTemp >= 100 Then
            SetTemp = SetTemp - 100
            If (AdjStatus = "TimeM" Or AdjStatus = "TimeS") And SetTemp = 0 Then SetTemp = 1
            TrackBar_adj.Value = SetTemp
        End If
        ' Runs whether or not the step was taken, so when it was, this repeats the assignment just
        ' above.
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonHHDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHHDec.Click
        ' Steps of 1000 follow the same rule: 999 stays 999, and 1000 becomes 0, or 1 in a time
        ' mode.
        If SetTemp >= 1000 Then
            SetTemp = SetTemp - 1000
            If (AdjStatus = "TimeM" Or AdjStatus = "TimeS") And SetTemp = 0 Then SetTemp = 1
            TrackBar_adj.Value = SetTemp
        End If
    End Sub

    Private Sub ButtonMInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMInc.Click
        ' Steps of 10 use the same clamp to Maximum as ButtonHInc: with Maximum 300, 295 becomes
        ' 300.
        If SetTemp < TrackBar_adj.Maximum - 10 Then
            SetTemp = SetTemp + 10
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonMDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMDec.Click
        ' 9 stays 9; 10 becomes 0, or 1 in a time mode.
        If SetTemp >= 10 Then
            SetTemp = SetTemp - 10
            If (AdjStatus = "TimeM" Or AdjStatus = "TimeS") And SetTemp = 0 Then SetTemp = 1
            TrackBar_adj.Value = SetTemp
        End If
    End Sub

    Private Sub ButtonLInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLInc.Click
        ' At Maximum the value stays put; below it one is added, so it never passes Maximum.
        If SetTemp < TrackBar_adj.Maximum Then
            SetTemp = SetTemp + 1
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonLDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLDec.Click
        ' At 0 nothing is subtracted. In a time mode 1 goes to 0 and is raised back to 1, so this
        ' button cannot reach zero there.
        If SetTemp >= 1 Then
            SetTemp = SetTemp - 1
            If (AdjStatus = "TimeM" Or AdjStatus = "TimeS") And SetTemp = 0 Then SetTemp = 1
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub LabelSet_Click(sender As System.Object, e As System.EventArgs) Handles LabelSet.Click

    End Sub
End Class
