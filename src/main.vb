Public Class main

    Private Sub main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not IO.File.Exists(Environment.CurrentDirectory + "\Config.ini") Then CreateConfigFile(0, "")
        Call Read()
    End Sub
End Class
