''' <summary>
''' Opens device 0 into the shared handle at load; its button shows the monitor.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FT_Open(0, ftHandle)
    End Sub

    Private Sub Button_Monitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Monitor.Click
        FormMonitor.Show()
    End Sub
End Class
