''' <summary>
''' On load, writes two batch files to the startup folder, each launching an executable there, then
''' starts a one-second timer that fills the progress bar in two steps and closes the form on the
''' third tick.
''' </summary>
Public Class Form1
    Dim ticks As Integer = 0
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sw As IO.StreamWriter
        Try
            sw = IO.File.CreateText(Application.StartupPath & "\bt6.bat")
            ' The empty quoted pair fills start's window-title argument, so the quoted path is run
            ' as the program instead of being taken as a title.
            sw.Write("start """" """ & Application.StartupPath & "\Lantetia Timeout Helper.exe""")
            sw.Flush()
            sw.Close()
        Catch ex As Exception
            MsgBox("There was an error generating a configuration file. Error BT6.")
        End Try
        Try
            sw = IO.File.CreateText(Application.StartupPath & "\bt5.bat")
            sw.Write("start """" """ & Application.StartupPath & "\Lantetia Timeout V. 2.1.0.exe""")
            sw.Flush()
            sw.Close()
        Catch ex As Exception
            MsgBox("There was an error generating a configuration file. Error BT5.")
        End Try
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Tick 0 sets 50%, tick 1 sets 100%, and tick 2 closes the form, about three seconds after
        ' load.
        If (ticks = 0) Then
            ProgressBar1.Value = 50
        ElseIf (ticks = 1) Then
            ProgressBar1.Value = 100
        ElseIf (ticks >= 2) Then
            Me.Close()
        End If

        ticks = ticks + 1
    End Sub
End Class
