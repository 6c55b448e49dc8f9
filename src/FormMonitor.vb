''' <summary>
''' Shows live engine readings polled from the device while the main window is disabled. Load
''' disables Form1 and starts Timer1. Each tick stops both timers, reads a fixed series of device
''' addresses through AVR_SetAddress and Avr_ReadData, and fills the labels. Timer1 is rearmed only
''' after a complete pass with no error, so passes never overlap. The shared comErr flag is checked
''' after reads, and ExitButton lets the Exit handler and the tick agree on when to close.
''' </summary>
Public Class FormMonitor
    Public ExitButton As Byte

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ExitButton = 1
        
        ' When Timer1 is off, closing is left to the tick, which sees ExitButton and leaves
        ' through EXIT_MONITOR.
        If Timer1.Enabled = True Then
            Call FT_Purge(ftHandle, FT_PURGE_RX)
            Timer1.Enabled = False
            Form1.Enabled = True
            Form1.Timer1.Enabled = True
            Me.Close()
        End If

    End Sub

    Private Sub FormMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExitButton = 0

        Form1.Enabled = False
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim adc As String
        Dim angVal As Decimal
        Dim digVal As String
        ' Counts failures within one tick only, starting from zero on every tick.
        Dim commErrCount As Byte = 0

        ' Both timers stay off for the whole pass, so no other tick reaches the device until this
        ' pass ends.
        Timer1.Enabled = False
        Form1.Timer1.Enabled = False

TEST_ACTIVE:
        Call AVR_SetAddress(0)
        If comErr = 1 Then GoTo EXIT_MONITOR

        adc = Avr_ReadData()
        If comErr = 1 Then GoTo EXIT_MONITOR

        adc = adc & Avr_ReadData()
        If comErr = 1 Then GoTo EXIT_MONITOR
        LabelRpm.Text = Convert16StrToDec(adc)

        ' The label text is converted back to a number for this test, so the angle is read only at
        ' 1000 RPM or more.
        If LabelRpm.Text >= 1000 Then
            adc = Avr_ReadData()
            If comErr = 1 Then GoTo EXIT_MONITOR

            adc = adc & Avr_ReadData()
            If comErr = 1 Then GoTo EXIT_MONITOR
            ' A decoded value of 125 becomes 12.5 and is shown as "12.5".
            angVal = Convert16StrToDec(adc) / 10
            LabelIgnAngle.Text = Format(angVal, "0.0")
        Else
            LabelIgnAngle.Text = "---"
        End If

        Call AVR_SetAddress(6)
        adc = Avr_ReadData()
        If comErr = 1 Then GoTo EXIT_MONITOR

        digVal = ConvertStrToDec(adc)
        LabelIgnMap.Text = "#" & digVal

        Call AVR_SetAddress(9)
        adc = Avr_ReadData()
        If comErr = 1 Then GoTo EXIT_MONITOR
        If adc = 1 Then
            LabelGpo1.Text = "ON"
        Else
            LabelGpo1.Text = "OFF"
        End If

        Call AVR_SetAddress(10)
        adc = Avr_ReadData()
        If comErr = 1 Then GoTo EXIT_MONITOR
        If adc = 1 Then
            LabelGpo2.Text = "ON"
        Else
            LabelGpo2.Text = "OFF"
        End If

        Call AVR_SetAddress(13)
        adc = Avr_ReadData()
        If comErr = 1 Then GoTo EXIT_MONITOR

        digVal = ConvertStrToDec(adc)
        If digVal = 0 Then LabelRevLimit.Text = ""
        If digVal = 1 Then LabelRevLimit.Text = "REV LIMIT"

        Call AVR_SetAddress(23)
        If Avr_ReadData() = 1 Then
            ChargingCoil.Text = "ok"
        Else
            ChargingCoil.Text = "---"
        End If
        If comErr = 1 Then GoTo EXIT_MONITOR

        Call AVR_SetAddress(24)
        If Avr_ReadData() = 1 Then PickupSignal.Text = "ok" Else PickupSignal.Text = "---"
        If comErr = 1 Then GoTo EXIT_MONITOR

        ' An Exit press seen after a pass ends monitoring instead of rearming the timer.
        If ExitButton = 1 Then GoTo EXIT_MONITOR

        Timer1.Enabled = True
        Exit Sub

' Each failure retries the whole pass from address 0; Exit or the tenth failure restores the main
' window and closes.
EXIT_MONITOR:
        commErrCount = commErrCount + 1
        If commErrCount < 10 And ExitButton = 0 Then GoTo TEST_ACTIVE
        Timer1.Enabled = False
        Form1.Enabled = True
        Form1.Timer1.Enabled = True
        Me.Close()

    End Sub
End Class
