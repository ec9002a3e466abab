Public Class FormSet

    ''' <summary>
    ''' The value stored must use the same scale that TimerSetDis_Tick displays for the same
    ''' AdjStstus.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOk.Click
        Call FormClose()
        ' The 1000-step buttons are reset to disabled, so the next opening starts without them.
        ButtonHHInc.Enabled = False
        ButtonHHDec.Enabled = False
        ' The plain SetMV/SetMA/SetSV/SetSA modes store nothing here. They only pick a command
        ' number, and only while CommunicationFlag is set. Without it they fall through to the
        ' final Else and the value is dropped.
        If AdjStstus = "SetMV" And CommunicationFlag Then
            Cmd_count = 6
        ElseIf AdjStstus = "SetMA" And CommunicationFlag Then
            Cmd_count = 7
        ElseIf AdjStstus = "SetM0V" Then
            SetMV(0) = SetTemp
        ElseIf AdjStstus = "SetM0A" Then
            SetMA(0) = SetTemp
        ElseIf AdjStstus = "SetM1V" Then
            SetMV(1) = SetTemp
        ElseIf AdjStstus = "SetM1A" Then
            SetMA(1) = SetTemp
        ElseIf AdjStstus = "SetM2V" Then
            SetMV(2) = SetTemp
        ElseIf AdjStstus = "SetM2A" Then
            SetMA(2) = SetTemp
        ElseIf AdjStstus = "SetM3V" Then
            SetMV(3) = SetTemp
        ElseIf AdjStstus = "SetM3A" Then
            SetMA(3) = SetTemp
        ElseIf AdjStstus = "SetM4V" Then
            SetMV(4) = SetTemp
        ElseIf AdjStstus = "SetM4A" Then
            SetMA(4) = SetTemp
        ElseIf AdjStstus = "SetM5V" Then
            SetMV(5) = SetTemp
        ElseIf AdjStstus = "SetM5A" Then
            SetMA(5) = SetTemp
        ElseIf AdjStstus = "SetM6V" Then
            SetMV(6) = SetTemp
        ElseIf AdjStstus = "SetM6A" Then
            SetMA(6) = SetTemp
        ElseIf AdjStstus = "SetM7V" Then
            SetMV(7) = SetTemp
        ElseIf AdjStstus = "SetM7A" Then
            SetMA(7) = SetTemp
        ElseIf AdjStstus = "SetM8V" Then
            SetMV(8) = SetTemp
        ElseIf AdjStstus = "SetM8A" Then
            SetMA(8) = SetTemp
        ElseIf AdjStstus = "SetM9V" Then
            SetMV(9) = SetTemp
        ElseIf AdjStstus = "SetM9A" Then
            SetMA(9) = SetTemp
        ElseIf AdjStstus = "ViewVM" Then
            ' Needs a current cell in DataGridViewPCM. The stored cell value is in volts: 123
            ' becomes 12.3. SaveMaster is enabled so the edit can be saved.
            main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp / 10
            main.SaveMaster.Enabled = True
        ElseIf AdjStstus = "ViewAM" Then
            ' This must match the display scaling for "ViewAM": tenths for source types 4 and 5,
            ' hundredths otherwise.
            If SourceType = 4 Or SourceType = 5 Then
                main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp / 10
            Else
                main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp / 100
            End If
            main.SaveMaster.Enabled = True
        ElseIf AdjStstus = "TimeM" Then
            ' Time is stored as the raw integer with no scaling.
            main.DataGridViewPCM.Rows(main.DataGridViewPCM.CurrentRow.Index).Cells(main.DataGridViewPCM.CurrentCell.ColumnIndex).Value = SetTemp
            main.SaveMaster.Enabled = True
        ElseIf AdjStstus = "SetSV" And CommunicationFlag Then
            Cmd_count = 16
        ElseIf AdjStstus = "SetSA" And CommunicationFlag Then
            Cmd_count = 17
        ElseIf AdjStstus = "SetS0V" Then
            SetSV(0) = SetTemp
        ElseIf AdjStstus = "SetS0A" Then
            SetSA(0) = SetTemp
        ElseIf AdjStstus = "SetS1V" Then
            SetSV(1) = SetTemp
        ElseIf AdjStstus = "SetS1A" Then
            SetSA(1) = SetTemp
        ElseIf AdjStstus = "SetS2V" Then
            SetSV(2) = SetTemp
        ElseIf AdjStstus = "SetS2A" Then
            SetSA(2) = SetTemp
        ElseIf AdjStstus = "SetS3V" Then
            SetSV(3) = SetTemp
        ElseIf AdjStstus = "SetS3A" Then
            SetSA(3) = SetTemp
        ElseIf AdjStstus = "SetS4V" Then
            SetSV(4) = SetTemp
        ElseIf AdjStstus = "SetS4A" Then
            SetSA(4) = SetTemp
        ElseIf AdjStstus = "SetS5V" Then
            SetSV(5) = SetTemp
        ElseIf AdjStstus = "SetS5A" Then
            SetSA(5) = SetTemp
        ElseIf AdjStstus = "SetS6V" Then
            SetSV(6) = SetTemp
        ElseIf AdjStstus = "SetS6A" Then
            SetSA(6) = SetTemp
        ElseIf AdjStstus = "SetS7V" Then
            SetSV(7) = SetTemp
        ElseIf AdjStstus = "SetS7A" Then
            SetSA(7) = SetTemp
        ElseIf AdjStstus = "SetS8V" Then
            SetSV(8) = SetTemp
        ElseIf AdjStstus = "SetS8A" Then
            SetSA(8) = SetTemp
        ElseIf AdjStstus = "SetS9V" Then
            SetSV(9) = SetTemp
        ElseIf AdjStstus = "SetS9A" Then
            SetSA(9) = SetTemp
        ElseIf AdjStstus = "ViewVS" Then
            main.DataGridViewPCS.Rows(main.DataGridViewPCS.CurrentRow.Index).Cells(main.DataGridViewPCS.CurrentCell.ColumnIndex).Value = SetTemp / 10
            main.SaveSlave.Enabled = True
        ElseIf AdjStstus = "ViewAS" Then
            ' Slave current is always stored in hundredths: 123 becomes 1.23.
            main.DataGridViewPCS.Rows(main.DataGridViewPCS.CurrentRow.Index).Cells(main.DataGridViewPCS.CurrentCell.ColumnIndex).Value = SetTemp / 100
            main.SaveSlave.Enabled = True
        ElseIf AdjStstus = "TimeS" Then
            main.DataGridViewPCS.Rows(main.DataGridViewPCS.CurrentRow.Index).Cells(main.DataGridViewPCS.CurrentCell.ColumnIndex).Value = SetTemp
            main.SaveSlave.Enabled = True
        Else
            AdjStstus = ""
        End If
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Also runs when the window is closed from the title bar, so main is re-enabled however the
    ''' dialog ends. OK and Cancel call FormClose before Close, so it runs twice. That is harmless
    ''' because it only sets two flags.
    ''' </summary>
    Private Sub FormSet_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call FormClose()
    End Sub

    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Call FormClose()
        ButtonHHInc.Enabled = False
        ButtonHHDec.Enabled = False
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Redraws LabelSet from SetTemp on every timer tick, so the buttons and the slider only change
    ''' SetTemp and the label catches up on the next tick (100 ms by default, since no Interval is
    ''' set). Str() puts a leading space before a non-negative number, so Mid(Str(SetTemp), 2, 1) is
    ''' the first digit.
    ''' </summary>
    Private Sub TimerSetDis_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSetDis.Tick
        If AdjStstus = "SetMV" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                ' SetTemp holds tenths of a volt: 45 gives Str " 45", shown as "04.5".
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                ' A single digit such as 7 is shown as "00.7".
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                ' A three-digit value such as 123 (Str " 123") is shown as "12.3".
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "SetMA" Then
            ' Source types 4 and 5 keep current in tenths of an amp, and every other type keeps it
            ' in hundredths, so the decimal point moves. 45 shows " 4.5" here and "0.45" in the
            ' other branch.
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
                    ' Hundredths of an amp: 45 is shown as "0.45" and 123 as "1.23".
                    LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
                ElseIf SetTemp < 10 Then
                    LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
                Else
                    LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
                End If
            End If

        ElseIf AdjStstus = "SetM0V" Or AdjStstus = "SetM1V" Or AdjStstus = "SetM2V" Or AdjStstus = "SetM3V" Or AdjStstus = "SetM4V" Or AdjStstus = "SetM5V" Or AdjStstus = "SetM6V" Or AdjStstus = "SetM7V" Or AdjStstus = "SetM8V" Or AdjStstus = "SetM9V" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "SetM0A" Or AdjStstus = "SetM1A" Or AdjStstus = "SetM2A" Or AdjStstus = "SetM3A" Or AdjStstus = "SetM4A" Or AdjStstus = "SetM5A" Or AdjStstus = "SetM6A" Or AdjStstus = "SetM7A" Or AdjStstus = "SetM8A" Or AdjStstus = "SetM9A" Then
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
        ElseIf AdjStstus = "ViewVM" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "ViewAM" Then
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

        ElseIf AdjStstus = "TimeM" Then
            ' Time values have no decimal point and are zero-padded to four digits: 42 is shown as
            ' "0042".
            If SetTemp < 1000 And SetTemp >= 100 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            ElseIf SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "00" & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "000" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1) & Mid(Str(SetTemp), 5, 1)
            End If
        ElseIf AdjStstus = "SetSV" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "SetSA" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "SetS0V" Or AdjStstus = "SetS1V" Or AdjStstus = "SetS2V" Or AdjStstus = "SetS3V" Or AdjStstus = "SetS4V" Or AdjStstus = "SetS5V" Or AdjStstus = "SetS6V" Or AdjStstus = "SetS7V" Or AdjStstus = "SetS8V" Or AdjStstus = "SetS9V" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "SetS0A" Or AdjStstus = "SetS1A" Or AdjStstus = "SetS2A" Or AdjStstus = "SetS3A" Or AdjStstus = "SetS4A" Or AdjStstus = "SetS5A" Or AdjStstus = "SetS6A" Or AdjStstus = "SetS7A" Or AdjStstus = "SetS8A" Or AdjStstus = "SetS9A" Then
            ' Slave currents are always in hundredths, whatever SourceType is.
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "ViewVS" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0" & Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "00." & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1) & "." & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "ViewAS" Then
            If SetTemp < 100 And SetTemp >= 10 Then
                LabelSet.Text = "0." & Mid(Str(SetTemp), 2, 1) & Mid(Str(SetTemp), 3, 1)
            ElseIf SetTemp < 10 Then
                LabelSet.Text = "0.0" & Mid(Str(SetTemp), 2, 1)
            Else
                LabelSet.Text = Mid(Str(SetTemp), 2, 1) & "." & Mid(Str(SetTemp), 3, 1) & Mid(Str(SetTemp), 4, 1)
            End If
        ElseIf AdjStstus = "TimeS" Then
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
    ''' Re-enables main and stops the display timer. After this the label no longer follows SetTemp.
    ''' </summary>
    Private Sub FormClose()
        main.Enabled = True
        TimerSetDis.Enabled = False
    End Sub

    Private Sub FormSet_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        TimerSetDis.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps SetTemp in step with the slider. The button handlers write SetTemp first and then
    ''' assign it to the slider, so this echoes back the same value.
    ''' </summary>
    Private Sub TrackBar_adj_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TrackBar_adj.ValueChanged
        SetTemp = TrackBar_adj.Value
    End Sub

    Private Sub ButtonHInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHInc.Click
        ' Clamps to TrackBar_adj.Maximum so the slider is never given an out-of-range Value. With
        ' Maximum 5000, 4950 goes to 5000, not 5050.
        If SetTemp < TrackBar_adj.Maximum - 100 Then
            SetTemp = SetTemp + 100
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonHHInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHHInc.Click
        If SetTemp < TrackBar_adj.Maximum - 1000 Then
            SetTemp = SetTemp + 1000
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonHDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHDec.Click
        ' Below the step size nothing is subtracted. With a step of 100, a value of 50 stays at 50
        ' rather than dropping to 0. This keeps the slider's Value at or above its zero Minimum.
        If SetTemp >= 100 Then
            SetTemp = SetTemp - 100
            ' Time settings never reach zero. In time mode, 100 minus 100 becomes 1.
            If (AdjStstus = "TimeM" Or AdjStstus = "TimeS") And SetTemp = 0 Then SetTemp = 1
            TrackBar_adj.Value = SetTemp
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonHHDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHHDec.Click
        ' In time mode, 1000 minus 1000 gives 1, the same floor as the smaller steps.
        If SetTemp >= 1000 Then
            SetTemp = SetTemp - 1000
            If (AdjStstus = "TimeM" Or AdjStstus = "TimeS") And SetTemp = 0 Then SetTemp = 1
            TrackBar_adj.Value = SetTemp
        End If
    End Sub

    Private Sub ButtonMInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMInc.Click
        If SetTemp < TrackBar_adj.Maximum - 10 Then
            SetTemp = SetTemp + 10
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonMDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMDec.Click
        ' In time mode, 10 minus 10 gives 1.
        If SetTemp >= 10 Then
            SetTemp = SetTemp - 10
            If (AdjStstus = "TimeM" Or AdjStstus = "TimeS") And SetTemp = 0 Then SetTemp = 1
            TrackBar_adj.Value = SetTemp
        End If
    End Sub

    Private Sub ButtonLInc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLInc.Click
        ' A value already at Maximum stays there.
        If SetTemp < TrackBar_adj.Maximum Then
            SetTemp = SetTemp + 1
        Else
            SetTemp = (TrackBar_adj.Maximum)
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub ButtonLDec_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLDec.Click
        If SetTemp >= 1 Then
            SetTemp = SetTemp - 1
            ' In time mode a value of 1 becomes 0 and is raised back to 1, so it stays at 1.
            If (AdjStstus = "TimeM" Or AdjStstus = "TimeS") And SetTemp = 0 Then SetTemp = 1
        End If
        TrackBar_adj.Value = SetTemp
    End Sub

    Private Sub LabelSet_Click(sender As System.Object, e As System.EventArgs) Handles LabelSet.Click

    End Sub
End Class
