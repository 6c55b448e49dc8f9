' Drives the main window and the monitor through their own buttons and timers, with the unit's
' memory given to the driver stand-in as a file.
Public Class MonitorTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh temporary path per test instance, so tests never share memory; the file exists only
    ''' once WriteUnit has run.
    ''' </summary>
    Private ReadOnly unit As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())

    Public Sub New()
        ' The unit stays unplugged until a test writes its memory and the main window opens the link.
        Environment.SetEnvironmentVariable("FTD2XX_UNIT", unit)
        ' The file is not there yet, so this open fails and resets the driver's open handle to 0,
        ' which makes any handle kept from an earlier test invalid until Form1 loads.
        FT_Open(0, ftHandle)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a copy first, since disposing a form removes it from the collection being
        ' walked.
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
        ' Deleting a file that was never written does not throw, which the test without a unit
        ' relies on.
        IO.File.Delete(unit)
    End Sub

    Private Sub WriteUnit(ByVal rpm As Integer, ByVal angle As Integer, ByVal map As Byte, ByVal gpo1 As Byte, ByVal gpo2 As Byte, ByVal revLimit As Byte, ByVal coil As Byte, ByVal pickup As Byte)
        Dim memory(24) As Byte
        ' Values go in high byte first: 3000 gives 11 at address 0 and 184 at address 1.
        memory(0) = rpm \ 256 : memory(1) = rpm Mod 256
        memory(2) = angle \ 256 : memory(3) = angle Mod 256
        memory(6) = map : memory(9) = gpo1 : memory(10) = gpo2 : memory(13) = revLimit
        memory(23) = coil : memory(24) = pickup
        ' The driver reads this file again at each set address, so a rewrite during a test shows
        ' on the monitor's next pass.
        IO.File.WriteAllText(unit, String.Join(" ", memory.Select(Function(b) b.ToString("X2"))))
    End Sub

    Private Shared Function StartMain() As Form1
        ' These are default instances, so the tests see the same forms that Form1's own code
        ' shows.
        Dim main As Form1 = Global.DalveLin.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    Private Shared Function OpenMonitor(ByVal main As Form1) As FormMonitor
        main.Button_Monitor.PerformClick()
        Return Global.DalveLin.My.MyProject.Forms.FormMonitor
    End Function

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' DoEvents lets the forms' timers tick on this thread; after ten seconds the final assert
        ' fails the test.
        Dim giveUp As Date = Date.Now.AddSeconds(10)
        Do Until done() OrElse Date.Now > giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(done())
    End Sub

    Private Shared Sub AssertShown(ByVal monitor As FormMonitor, ParamArray texts() As String)
        Assert.Equal(texts, {monitor.LabelIgnAngle.Text, monitor.LabelIgnMap.Text, monitor.LabelGpo1.Text, monitor.LabelGpo2.Text,
                             monitor.LabelRevLimit.Text, monitor.ChargingCoil.Text, monitor.PickupSignal.Text})
    End Sub

    <Fact>
    Public Sub Start_opens_the_link_to_the_unit()
        WriteUnit(3000, 125, 2, 1, 0, 1, 1, 0)
        StartMain()

        AVR_SetAddress(0)
        ' The two bytes of 3000, most significant bit first.
        Assert.Equal("00001011", Avr_ReadData())
        Assert.Equal("10111000", Avr_ReadData())
        Assert.Equal(0, comErr)
    End Sub

    <Fact>
    Public Sub Each_link_call_sets_the_error_afresh()
        WriteUnit(3000, 125, 2, 1, 0, 1, 1, 0)
        StartMain()

        ' Address 24 is the last byte written: the first read gets it, and the second finds
        ' nothing past it.
        AVR_SetAddress(24)
        Avr_ReadData()
        Avr_ReadData()
        Assert.Equal(1, comErr)
        ' A good write alone clears the error left by the failed read.
        AVR_SetAddress(0)
        Assert.Equal(0, comErr)
    End Sub

    <Fact>
    Public Sub Monitor_shows_the_unit_and_each_change_on_the_next_pass()
        WriteUnit(3000, 125, 2, 1, 0, 1, 1, 0)
        Dim main As Form1 = StartMain()
        Dim monitor As FormMonitor = OpenMonitor(main)
        Assert.False(main.Enabled)

        WaitFor(Function() monitor.LabelRpm.Text = "3000")
        ' The angle byte pair 125 shows as 12.5.
        AssertShown(monitor, "12.5", "#2", "ON", "OFF", "REV LIMIT", "ok", "---")

        ' Under 1000 rpm the angle is not shown; a rev limit byte other than 0 and 1 leaves the text.
        WriteUnit(999, 125, 3, 0, 1, 2, 0, 1)
        WaitFor(Function() monitor.LabelRpm.Text = "999")
        AssertShown(monitor, "---", "#3", "OFF", "ON", "REV LIMIT", "---", "ok")

        WriteUnit(999, 125, 3, 0, 1, 0, 0, 1)
        WaitFor(Function() monitor.LabelRevLimit.Text = "")
    End Sub

    <Fact>
    Public Sub Exit_closes_the_monitor_and_gives_back_the_main_window()
        WriteUnit(3000, 125, 2, 1, 0, 1, 1, 0)
        Dim main As Form1 = StartMain()
        Dim monitor As FormMonitor = OpenMonitor(main)
        WaitFor(Function() monitor.LabelRpm.Text = "3000")

        monitor.Button_Exit.PerformClick()
        Assert.True(monitor.IsDisposed)
        Assert.True(main.Enabled)
        Assert.True(main.Timer1.Enabled)

        ' A disposed default form is created anew, so the monitor can be opened again.
        monitor = OpenMonitor(main)
        WaitFor(Function() monitor.LabelRpm.Text = "3000")
    End Sub

    <Fact>
    Public Sub Without_a_unit_the_monitor_gives_up_and_gives_back_the_main_window()
        Dim main As Form1 = StartMain()
        Dim monitor As FormMonitor = OpenMonitor(main)

        ' With no file, Form1's open failed, and the monitor is expected to close itself.
        WaitFor(Function() monitor.IsDisposed)
        Assert.True(main.Enabled)
        Assert.True(main.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Conversions_read_the_bits_most_significant_first()
        ' 32769 is bit 15 plus bit 0.
        Assert.Equal(32769, Convert16StrToDec("1000000000000001"))
        Assert.Equal(129, ConvertStrToDec("10000001"))
    End Sub
End Class
