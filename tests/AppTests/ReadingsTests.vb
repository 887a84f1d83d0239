Imports My.MyProject

Public Class ReadingsTests

    <Fact>
    Public Sub ReadingsStepBetweenForm1AndForm9BothWays()
        Ui.Run(Sub()
                   Dim home As Form1 = Forms.Form1
                   Dim readings As Form9 = Forms.Form9
                   home.Show()
                   ' Button1 sets scroll_count to 0 and then do_scroll, giving 1, which shows
                   ' Form9.
                   Ui.Tap(home, "Button1")
                   Assert.True(readings.Visible)
                   Assert.False(home.Visible)
                   Assert.True(scroll)
                   Ui.Tap(readings, "PictureBox4")
                   Assert.True(home.Visible)
                   Assert.False(readings.Visible)
                   ' scroll is False, as show_reading sets it when it returns to count 0.
                   Assert.False(scroll)
                   ' From 0, do_scroll_minus wraps to 1 and shows Form9.
                   home.do_scroll_minus()
                   Assert.True(readings.Visible)
                   ' With two screens, either direction from 1 lands on 0.
                   Ui.Tap(readings, "PictureBox5")
                   Assert.True(home.Visible)
                   Assert.False(readings.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form9ShowsThePressureAndTheAlarmMarker()
        Ui.Run(Sub()
                   Dim readings As Form9 = Forms.Form9
                   readings.Show()
                   ' The values are set after Show. Pumping for over two seconds gives Form9's
                   ' periodic refresh time to run.
                   pz2_calc_val = 12.5D
                   alarm_present = True
                   Ui.Pump(2300)
                   ' CStr gives the expected text in the current culture's decimal format.
                   Assert.Equal(CStr(12.5D), readings.Label1.Text)
                   Assert.True(readings.PictureBox7.Visible)
                   alarm_present = False
                   Ui.Pump(2100)
                   Assert.False(readings.PictureBox7.Visible)
               End Sub)
    End Sub
End Class
