''' <summary>
''' Keeps two step programs, master and slave, in grids loaded from mcpm.txt and mcps.txt in the
''' current directory, saves them back one side at a time, and sends every value edit through
''' FormSet. A double-click on a step's voltage, current or time cell, or a click on a Set or memory
''' button, calls OpenSet. OpenSet puts the mode and start value in the module-wide AdjStatus and
''' SetTemp, sizes the dialog's trackbar and disables this window until the dialog closes. Current
''' values are scaled by AmpScale, which depends on the shared SourceType.
''' </summary>
Public Class main

    Private Sub main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Config.ini is created only when missing, so an existing one keeps its settings.
        If Not IO.File.Exists(Environment.CurrentDirectory + "\Config.ini") Then CreateConfigFile(0, "")
        Call Read(DataGridViewPCM, "\mcpm.txt")
        Call Read(DataGridViewPCS, "\mcps.txt")
    End Sub

    Private Sub SaveMaster_Click(sender As System.Object, e As System.EventArgs) Handles SaveMaster.Click
        Save(DataGridViewPCM, "\mcpm.txt")
        ' Save stays off until the next edit on this side turns it back on.
        SaveMaster.Enabled = False
    End Sub

    Private Sub SaveSlave_Click(sender As System.Object, e As System.EventArgs) Handles SaveSlave.Click
        Save(DataGridViewPCS, "\mcps.txt")
        SaveSlave.Enabled = False
    End Sub

    ' Toggling a step's check box is an edit: it is committed at once and enables its side's Save.
    Private Sub Program_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPCM.CellContentClick, DataGridViewPCS.CellContentClick
        ' Only the check-box column counts, and header clicks arrive with row -1.
        If e.ColumnIndex <> 0 Or e.RowIndex < 0 Then Return
        ' Committing here makes the cell's value the new checked state at once rather than when
        ' the cell loses focus, so a Save straight after writes it.
        sender.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If sender Is DataGridViewPCM Then SaveMaster.Enabled = True Else SaveSlave.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens FormSet in a mode at a start value, both in the units its display shows: tenths of
    ''' a volt, hundredths of an amp (tenths for a master current on source types 4 and 5), whole
    ''' seconds. FormSet's FormClose enables main again.
    ''' </summary>
    Friend Sub OpenSet(ByVal Mode As String, ByVal Start As Integer, ByVal Maximum As Integer)
        AdjStatus = Mode
        SetTemp = Start
        ' Maximum is set before Value because a TrackBar rejects a value above its current
        ' maximum.
        FormSet.TrackBar_adj.Maximum = Maximum
        FormSet.TrackBar_adj.Value = Start
        ' Only a time has a thousands digit; FormSet disables these again when it closes.
        FormSet.ButtonHHInc.Enabled = Mode.StartsWith("Time")
        FormSet.ButtonHHDec.Enabled = Mode.StartsWith("Time")
        Me.Enabled = False
        FormSet.Show()
    End Sub

    ''' <summary>
    ''' Gives units per amp. For example, SetAMax 9.99 gives 999 hundredths, but for a master on
    ''' source type 4 or 5 it gives 99.9, which CInt rounds to 100.
    ''' </summary>
    Private Function AmpScale(ByVal Master As Boolean) As Integer
        If Master And (SourceType = 4 Or SourceType = 5) Then Return 10
        Return 100
    End Function

    Private Sub Program_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPCM.CellDoubleClick, DataGridViewPCS.CellDoubleClick
        If e.RowIndex < 0 Then Return
        Dim Master As Boolean = sender Is DataGridViewPCM
        Dim Side As String = If(Master, "M", "S")
        ' The cell may hold text read from the file, which the late-bound multiply converts:
        ' "0.29" times 100 comes to just under 29, and CInt rounds it to 29.
        Dim Value As Object = sender.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        ' The check-box column opens no dialog.
        Select Case e.ColumnIndex
            Case 1
                OpenSet("ViewV" & Side, CInt(Value * 10), CInt(SetVMax * 10))
            Case 2
                OpenSet("ViewA" & Side, CInt(Value * AmpScale(Master)), CInt(SetAMax * AmpScale(Master)))
            Case 3
                OpenSet("Time" & Side, CInt(Value), 3600)
        End Select
    End Sub

    Private Sub ButtonSetMV_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSetMV.Click
        OpenSet("SetMV", 0, CInt(SetVMax * 10))
    End Sub

    Private Sub ButtonSetMA_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSetMA.Click
        OpenSet("SetMA", 0, CInt(SetAMax * AmpScale(True)))
    End Sub

    Private Sub ButtonSetSV_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSetSV.Click
        OpenSet("SetSV", 0, CInt(SetVMax * 10))
    End Sub

    Private Sub ButtonSetSA_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSetSA.Click
        OpenSet("SetSA", 0, CInt(SetAMax * AmpScale(False)))
    End Sub

    Private Sub ButtonMemMV_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMemMV.Click
        ' The memory number goes into the mode, so slot 3 gives "SetM3V", and the dialog starts at
        ' that slot's stored value instead of 0.
        OpenSet("SetM" & NumericMemM.Value & "V", SetMV(NumericMemM.Value), CInt(SetVMax * 10))
    End Sub

    Private Sub ButtonMemMA_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMemMA.Click
        OpenSet("SetM" & NumericMemM.Value & "A", SetMA(NumericMemM.Value), CInt(SetAMax * AmpScale(True)))
    End Sub

    Private Sub ButtonMemSV_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMemSV.Click
        OpenSet("SetS" & NumericMemS.Value & "V", SetSV(NumericMemS.Value), CInt(SetVMax * 10))
    End Sub

    Private Sub ButtonMemSA_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMemSA.Click
        OpenSet("SetS" & NumericMemS.Value & "A", SetSA(NumericMemS.Value), CInt(SetAMax * AmpScale(False)))
    End Sub
End Class
