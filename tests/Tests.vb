''' <summary>
''' Each test runs in a new folder, with the main window shown as the program shows it.
''' </summary>
Public Class Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random folder under the
    ''' temp path.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        ' main reads and writes Config.ini and the step files relative to the current directory,
        ' so pointing it here keeps every test's files apart.
        Environment.CurrentDirectory = Folder
        ' These module fields are shared by all tests and are reset so that one test's source
        ' type, link flag or mode cannot carry over into the next.
        SourceType = 0
        CommunicationFlag = False
        AdjStatus = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms default instance to Nothing disposes it, so the next access builds a
        ' fresh form whose Load reads the files again.
        M50.My.MyProject.Forms.FormSet = Nothing
        M50.My.MyProject.Forms.main = Nothing
        ' The current directory is moved out first, since Windows will not delete a directory that
        ' is still the process's current one.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        IO.Directory.Delete(Folder, True)
    End Sub

    Private ReadOnly Property Window As main
        Get
            Return M50.My.MyProject.Forms.main
        End Get
    End Property

    Private ReadOnly Property Dialog As FormSet
        Get
            Return M50.My.MyProject.Forms.FormSet
        End Get
    End Property

    Private Sub Start(ByVal ParamArray Steps() As String)
        ' Only the slave file is written. The master grid therefore starts from the defaults used
        ' when its file is absent, and Show raises main's Load, which reads both.
        IO.File.WriteAllText(IO.Path.Combine(Folder, "mcps.txt"), String.Join(vbCrLf, Steps) & vbCrLf)
        Window.Show()
    End Sub

    ' A click on a cell makes it current, then the grid raises the event of what the click does.
    Private Sub Raise(ByVal Grid As DataGridView, ByVal Handler As String, ByVal Row As Integer, ByVal Column As Integer)
        ' CommitEdit in main works on the current cell, so the cell is made current first, as a
        ' real click would do.
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        ' The grid's On methods are protected, so reflection calls them; each raises its event to
        ' main's handlers with the given column and row.
        GetType(DataGridView).GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Column, Row)})
    End Sub

    Private Sub DoubleClick(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As Integer)
        Raise(Grid, "OnCellDoubleClick", Row, Column)
    End Sub

    ''' <summary>Lets TimerSetDis tick once and returns what LabelSet then shows.</summary>
    Private Function Display() As String
        ' The label is cleared so the loop can tell when the dialog's timer has written it again;
        ' the five-second cap keeps a stalled timer from hanging the test.
        Dialog.LabelSet.Text = ""
        Dim Until As Date = Now.AddSeconds(5)
        While Dialog.LabelSet.Text = "" And Now < Until
            ' DoEvents lets the WinForms timer tick on this thread between checks.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return Dialog.LabelSet.Text
    End Function

    Private Const Header As String = "MCP    Voltage(V) Current(A) Time(S)"

    <Fact>
    Public Sub ReadFollowsHeaderFlagsAndLimits()
        ' A first line starting with this header is skipped. "False 150 20 0" shows out-of-range
        ' values turned into numbers: 150 becomes SetVMax 99.9, 20 becomes 9.99 and a time of 0
        ' becomes 1. In-range values stay as text, "Other" leaves the flag cell empty, and 4000
        ' seconds also becomes 1.
        Start(Header, "True 12.3 1.5 10", "False 150 20 0", "Other 5 0.29 4000")
        Dim Grid As DataGridView = Window.DataGridViewPCS
        Assert.Equal(3, Grid.Rows.Count)
        Assert.Equal(True, Grid.Rows(0).Cells(0).Value)
        Assert.Equal("12.3", Grid.Rows(0).Cells(1).Value)
        Assert.Equal("10", Grid.Rows(0).Cells(3).Value)
        Assert.Equal(False, Grid.Rows(1).Cells(0).Value)
        Assert.Equal(SetVMax, Grid.Rows(1).Cells(1).Value)
        Assert.Equal(SetAMax, Grid.Rows(1).Cells(2).Value)
        Assert.Equal(1, Grid.Rows(1).Cells(3).Value)
        Assert.Null(Grid.Rows(2).Cells(0).Value)
        Assert.Equal(1, Grid.Rows(2).Cells(3).Value)
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "Config.ini")))
    End Sub

    <Fact>
    Public Sub ReadTakesEveryLineWithoutHeader()
        ' Without the header, the first line is read as a step.
        Start("True 1 2 3", "False 4 5 6")
        Assert.Equal(2, Window.DataGridViewPCS.Rows.Count)
        Assert.Equal("1", Window.DataGridViewPCS.Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub MainOpensDialogAtStartValue()
        Start(Header, "True 12.3 0.29 10")
        DoubleClick(Window.DataGridViewPCS, 0, 2)
        Assert.Equal("ViewAS", AdjStatus)
        ' 0.29 amps in hundredths is 29. ButtonLInc then adds one, so OK writes 30 back to the
        ' cell as 0.3.
        Assert.Equal(29, SetTemp)
        Assert.Equal(999, Dialog.TrackBar_adj.Maximum)
        Assert.False(Window.Enabled)
        Dialog.ButtonLInc.PerformClick()
        Dialog.ButtonOk.PerformClick()
        Assert.Equal(0.3, Window.DataGridViewPCS.Rows(0).Cells(2).Value)
        Assert.True(Window.Enabled)

        ' A memory mode stores OK's value in the array, not in the grid.
        SetMV(3) = 101
        Window.NumericMemM.Value = 3
        Window.ButtonMemMV.PerformClick()
        Assert.Equal("SetM3V", AdjStatus)
        Assert.Equal(101, Dialog.TrackBar_adj.Value)
        Dialog.TrackBar_adj.Value = 120
        Dialog.ButtonOk.PerformClick()
        Assert.Equal(120, SetMV(3))

        DoubleClick(Window.DataGridViewPCS, 0, 3)
        Assert.Equal("TimeS", AdjStatus)
        Assert.Equal(10, SetTemp)
        Assert.Equal(3600, Dialog.TrackBar_adj.Maximum)
        Assert.True(Dialog.ButtonHHInc.Enabled)
        ' The thousands step turns 10 seconds into 1010.
        Dialog.ButtonHHInc.PerformClick()
        Dialog.ButtonOk.PerformClick()
        Assert.Equal(1010, Window.DataGridViewPCS.Rows(0).Cells(3).Value)
    End Sub

    <Fact>
    Public Sub MasterCurrentInTenthsOnSourceType4()
        Start(Header)
        SourceType = 4
        DoubleClick(Window.DataGridViewPCM, 0, 2)
        Assert.Equal("ViewAM", AdjStatus)
        ' On source type 4 the master scale is 10, so the maximum is 100 and a trackbar value of
        ' 45 is stored as 4.5 amps; only the master side's Save is enabled.
        Assert.Equal(100, Dialog.TrackBar_adj.Maximum)
        Dialog.TrackBar_adj.Value = 45
        Dialog.ButtonOk.PerformClick()
        Assert.Equal(4.5, Window.DataGridViewPCM.Rows(0).Cells(2).Value)
        Assert.True(Window.SaveMaster.Enabled)
        Assert.False(Window.SaveSlave.Enabled)
    End Sub

    <Fact>
    Public Sub OkSendsOutputSettingOnlyWithLink()
        Start(Header)
        Cmd_count = 0
        ' Without a link, OK sends nothing, and it clears AdjStatus either way.
        Window.OpenSet("SetMA", 45, 999)
        Dialog.ButtonOk.PerformClick()
        Assert.Equal(0, Cmd_count)
        Assert.Equal("", AdjStatus)
        CommunicationFlag = True
        Window.OpenSet("SetSV", 45, 999)
        Dialog.ButtonOk.PerformClick()
        ' With the link flag set, the same OK raises the command count to 16.
        Assert.Equal(16, Cmd_count)
    End Sub

    <Fact>
    Public Sub CancelStoresNothing()
        Start(Header, "False 0 0 5")
        DoubleClick(Window.DataGridViewPCS, 0, 3)
        Dim Opened As FormSet = Dialog
        Assert.True(Opened.ButtonHHInc.Enabled)
        ' Cancel discards the stepped value: the cell keeps its text "5", Save stays off, and the
        ' thousands buttons are disabled again.
        Opened.ButtonLInc.PerformClick()
        Opened.ButtonCancel.PerformClick()
        Assert.Equal("5", Window.DataGridViewPCS.Rows(0).Cells(3).Value)
        Assert.False(Window.SaveSlave.Enabled)
        Assert.True(Window.Enabled)
        Assert.False(Opened.ButtonHHInc.Enabled)
    End Sub

    <Fact>
    Public Sub StepButtonsKeepWithinLimits()
        Start(Header)
        Window.OpenSet("SetMV", 950, 999)
        ' 950 plus a hundreds step is clamped to the maximum 999. A tens step down from 50 gives
        ' 40, while a hundreds step down, which would go below zero, leaves 50 unchanged.
        Dialog.ButtonHInc.PerformClick()
        Assert.Equal(999, SetTemp)
        Assert.Equal(999, Dialog.TrackBar_adj.Value)
        Dialog.ButtonLInc.PerformClick()
        Assert.Equal(999, SetTemp)
        SetTemp = 50
        Dialog.ButtonHDec.PerformClick()
        Assert.Equal(50, SetTemp)
        Dialog.ButtonMDec.PerformClick()
        Assert.Equal(40, SetTemp)
    End Sub

    <Fact>
    Public Sub TimeStepsNeverReachZero()
        Start(Header)
        Window.OpenSet("TimeS", 1000, 3600)
        ' Time never goes below 1 second: 1000 minus 1000 becomes 1, and a further step down stays
        ' at 1.
        Dialog.ButtonHHDec.PerformClick()
        Assert.Equal(1, SetTemp)
        Dialog.ButtonLDec.PerformClick()
        Assert.Equal(1, SetTemp)
        Assert.Equal(1, Dialog.TrackBar_adj.Value)
    End Sub

    ''' <summary>
    ''' Volts show as two digits, a point and tenths; amps show in hundredths, except a master
    ''' current on source type 4 or 5 shows tenths (type 4 with a leading space, type 5 with a
    ''' leading zero); times show as four zero-padded digits. A maximum of 3600 lets every value
    ''' fit.
    ''' </summary>
    <Theory>
    <InlineData("SetMV", 0, 45, "04.5")>
    <InlineData("SetM1V", 0, 7, "00.7")>
    <InlineData("ViewVS", 0, 123, "12.3")>
    <InlineData("SetMA", 0, 45, "0.45")>
    <InlineData("SetMA", 4, 45, " 4.5")>
    <InlineData("SetM2A", 5, 45, "04.5")>
    <InlineData("SetS2A", 4, 5, "0.05")>
    <InlineData("TimeM", 0, 42, "0042")>
    <InlineData("TimeS", 0, 3600, "3600")>
    Public Sub DisplayShowsModeFormat(ByVal Mode As String, ByVal Source As Integer, ByVal Value As Integer, ByVal Shown As String)
        Start(Header)
        SourceType = Source
        Window.OpenSet(Mode, Value, 3600)
        Assert.Equal(Shown, Display())
    End Sub

    <Fact>
    Public Sub SavedStepsReadBack()
        Start(Header, "True 12.3 0.29 10", "False 5 1.5 60")
        Dim Master As DataGridView = Window.DataGridViewPCM
        ' With no master file, the grid holds ten default steps, each unchecked with voltage "0",
        ' current "0" and time "1".
        Assert.Equal(10, Master.Rows.Count)
        Assert.Equal({False, "0", "0", "1"}, Master.Rows(9).Cells.Cast(Of DataGridViewCell).Select(Function(Cell) Cell.Value))
        Assert.False(Window.SaveMaster.Enabled)
        Raise(Master, "OnCellContentClick", 1, 0)
        Assert.Equal(True, Master.Rows(1).Cells(0).Value)
        Window.SaveMaster.PerformClick()
        ' Voltage 5 opens as 50 tenths, and one step up makes 51, which is saved and read back as
        ' "5.1".
        DoubleClick(Window.DataGridViewPCS, 1, 1)
        Dialog.ButtonLInc.PerformClick()
        Dialog.ButtonOk.PerformClick()
        Window.SaveSlave.PerformClick()
        Assert.False(Window.SaveMaster.Enabled Or Window.SaveSlave.Enabled)

        ' Dropping the form makes the next Show reload both grids from the files just saved.
        M50.My.MyProject.Forms.main = Nothing
        Window.Show()
        Assert.Equal(True, Window.DataGridViewPCM.Rows(1).Cells(0).Value)
        Assert.Equal(False, Window.DataGridViewPCM.Rows(2).Cells(0).Value)
        Assert.Equal(10, Window.DataGridViewPCM.Rows.Count)
        Dim Slave As DataGridView = Window.DataGridViewPCS
        Assert.Equal({True, "12.3", "0.29", "10"}, Slave.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(Cell) Cell.Value))
        Assert.Equal({False, "5.1", "1.5", "60"}, Slave.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(Cell) Cell.Value))
    End Sub

    <Fact>
    Public Sub ConfigFileChangesByPosition()
        ' ChangeConfigFile replaces a value by its position in the file. Position 6 is the first
        ' value under [Colro] and position 7 the second.
        CreateConfigFile(0, "")
        ChangeConfigFile(6, "5")
        Dim Path As String = IO.Path.Combine(Folder, "Config.ini")
        Assert.EndsWith("[Colro]" & vbCrLf & "5 0", IO.File.ReadAllText(Path))
        ChangeConfigFile(7, "3")
        Assert.EndsWith("[Colro]" & vbCrLf & "5 3", IO.File.ReadAllText(Path))
    End Sub
End Class
