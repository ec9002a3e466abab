' Keeps shared run-state fields and handles two text files in the current folder: step programs
' shown in a DataGridView, and Config.ini. Read loads a program into a grid, first creating a
' default file with TxtInitialize when it is missing, and Save writes the grid back in the same
' header-plus-rows layout. CreateConfigFile writes a default Config.ini, and ChangeConfigFile
' edits the end of its last line by fixed character offsets, so it relies on that layout. Each
' path is the current directory joined directly to a name, so names must begin with a backslash,
' as in "\mcp1.mcp".
Imports System.IO

Module Module2
    Public SMR_SAddr As Byte = &H70
    Public ModeSlaveFlag As Boolean = True
    Public AutoRunSlaveFlag As Boolean = False
    Public SetSVoltage As Int16
    Public SetSCurrent As Int16
    Public DisSVoltage As Int16
    Public DisSCurrent As Int16

    Public StrTxt As String
    Public AutoRunSlaveCount As Integer
    Public AutoRunSlaveLen As Integer
    Public AutoRunSlaveV() As Int32
    Public AutoRunSlaveA() As Int32
    Public AutoRunSlaveT() As Int32
    Public SlaveVTemp As Int32
    Public SlaveATemp As Int32
    ' The first line of a program file, as TxtInitialize and Save write it.
    Private ReadOnly ProgramHeader As String = "MCP" & Space(4) & "Voltage(V)" & Space(1) & "Current(A)" & Space(1) & "Time(S)" & vbCrLf

    ''' <summary>
    ''' Reads a program file of the current folder into an empty grid. A missing file is first
    ''' written with the ten default steps.
    ''' </summary>
    Public Sub Read(ByVal Grid As DataGridView, ByVal FileName As String)
        Dim r As IO.StreamReader = Nothing
        Try
            If Not File.Exists(Environment.CurrentDirectory + FileName) Then TxtInitialize(FileName)
            r = New IO.StreamReader(Environment.CurrentDirectory + FileName)
            Dim line As String = r.ReadLine()
            If Not (Mid(line, 1, 3) = "MCP") Then
                r.Close()
                TxtInitialize()
                r = New IO.StreamReader(Environment.CurrentDirectory + FileName)
            End If
            Dim count As Integer
            While Not r.EndOfStream
                line = r.ReadLine()
                ' Splitting on spaces and dropping empty entries lets the padded columns of
                ' TxtInitialize and the single-space columns of Save parse alike.
                Dim values() As String = line.Split(" ".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                ' One row is added per line, and count is that row's index, which holds only while
                ' the grid starts empty.
                Grid.Rows.Add(1)
                For i As Integer = 0 To values.Length - 1
                    If i = 0 Then
                        ' Only the exact text True or False sets the flag cell; any other text
                        ' leaves the new row's default value.
                        If values(i) = "True" Then
                            Grid.Rows(count).Cells(i).Value = True
                        ElseIf values(i) = "False" Then
                            Grid.Rows(count).Cells(i).Value = False
                        End If
                    ElseIf i = 1 Then
                        Grid.Rows(count).Cells(i).Value = values(i)
                        ' The cell holds the text as read, and it is converted for the comparison,
                        ' so a voltage above SetVMax is replaced by SetVMax.
                        If Grid.Rows(count).Cells(1).Value > SetVMax Then
                            Grid.Rows(count).Cells(1).Value = SetVMax
                        End If
                    ElseIf i = 2 Then
                        Grid.Rows(count).Cells(i).Value = values(i)
                        If Grid.Rows(count).Cells(2).Value > SetAMax Then
                            Grid.Rows(count).Cells(2).Value = SetAMax
                        End If
                    ElseIf i = 3 Then
                        Grid.Rows(count).Cells(i).Value = values(i)
                        ' Times outside 1 to 3600 seconds become 1. For example, 4000 gives 1, 0
                        ' gives 1, and 60 stays 60.
                        If Grid.Rows(count).Cells(3).Value > 3600 Or Grid.Rows(count).Cells(3).Value < 1 Then
                            Grid.Rows(count).Cells(3).Value = 1
                        End If
                    End If
                Next
                count += 1
            End While
            r.Close()
        Catch ex As Exception
            ' On any failure, rows already added stay in the grid, and the file is released.
            If r IsNot Nothing Then r.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Public Sub TxtInitialize(Optional ByVal FileName As String = "\mcp1.mcp")
        ' This local hides the module's StrTxt field, so that field is not changed here.
        Dim StrTxt As String
        ' Opening the writer this way overwrites any existing file with the header and ten
        ' disabled steps of 0 V, 0 A and 1 s.
        Dim w As IO.StreamWriter = New IO.StreamWriter(Environment.CurrentDirectory + FileName)
        StrTxt = ProgramHeader
        For i = 1 To 10
            StrTxt = StrTxt & "False     0        0       1" & vbCrLf
        Next
        w.Write(StrTxt)
        w.Close()
    End Sub

    ''' <summary>
    ''' Writes a grid as Read parses it: the header, then each step's flag (an empty
    ''' check box is False), voltage, current and time.
    ''' </summary>
    Public Sub Save(ByVal Grid As DataGridView, ByVal FileName As String)
        ' Any earlier contents of the file are replaced.
        Dim w As IO.StreamWriter = New IO.StreamWriter(Environment.CurrentDirectory + FileName)
        w.Write(ProgramHeader)
        For Each Row As DataGridViewRow In Grid.Rows
            w.Write(CBool(Row.Cells(0).Value) & " " & Row.Cells(1).Value & " " & Row.Cells(2).Value & " " & Row.Cells(3).Value & vbCrLf)
        Next
        w.Close()
    End Sub


    Public Sub ChangeConfigFile(ByVal nb As Int16, ByVal Str As String)
        Dim r As IO.StreamReader = New IO.StreamReader(Environment.CurrentDirectory + "\Config.ini")
        Dim StrTxt As String = ""
        Dim StrRead As String
        While Not r.EndOfStream
            StrTxt = StrTxt & r.ReadLine() & vbCrLf
        End While
        r.Close()

        ' The file is only reopened for writing after it has been fully read and closed. For an nb
        ' other than 6 or 7, the text is written back unchanged.
        Dim w As IO.StreamWriter = New IO.StreamWriter(Environment.CurrentDirectory + "\Config.ini")
        Select Case nb
            Case 6
                ' StrTxt ends with CR LF, so with a last line of "0 0" this keeps " 0". Case 6
                ' replaces the first value ("5" gives "5 0"), and case 7 replaces the last value
                ' ("5" gives "0 5"). The trailing line break is dropped either way.
                StrRead = Mid(StrTxt, Len(StrTxt) - 3, 2)
                StrTxt = Mid(StrTxt, 1, Len(StrTxt) - 5) + Str + StrRead
            Case 7
                StrTxt = Mid(StrTxt, 1, Len(StrTxt) - 3) + Str
        End Select
        w.Write(StrTxt)
        w.Close()
    End Sub

    Public Sub CreateConfigFile(ByVal nb As Int16, ByVal Str As String)
        Dim CreateNewConfigFile As IO.StreamWriter = New IO.StreamWriter(Environment.CurrentDirectory + "\Config.ini")
        Dim StrTxt As String

        ' The last line "0 0" is written without a line break, matching the offsets
        ' ChangeConfigFile uses.
        StrTxt = "[COM_SETUP]" & vbCrLf & "COM3,19200,8,0,0" & vbCrLf
        StrTxt = StrTxt & "[Colro]" & vbCrLf & "0 0"
        CreateNewConfigFile.Write(StrTxt)
        CreateNewConfigFile.Close()
    End Sub
End Module
