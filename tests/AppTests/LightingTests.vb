Imports My.MyProject

''' <summary>
''' Form36's keys act on Module1's shared values, so each test sets the values it relies on before
''' tapping.
''' </summary>
Public Class LightingTests

    <Fact>
    Public Sub Form36KeepsIntensityAndFullOnTimeWithin0To100()
        Ui.Run(Sub()
                   Dim lighting As Form36 = Forms.Form36
                   lighting.Show()
                   ' Traced: 100 up stays 100, down gives 99 in Label8, then 0 down stays 0. This
                   ' checks both ends of the 0 to 100 range.
                   intensity = 100
                   Ui.Tap(lighting, "PictureBox12")
                   Assert.Equal(100, intensity)
                   Ui.Tap(lighting, "PictureBox17")
                   Assert.Equal("99", lighting.Label8.Text)
                   intensity = 0
                   Ui.Tap(lighting, "PictureBox17")
                   Assert.Equal(0, intensity)

                   ' The same range check for full_on_time, with PictureBox13 up, PictureBox18
                   ' down and Label9 as the display.
                   full_on_time = 100
                   Ui.Tap(lighting, "PictureBox13")
                   Assert.Equal(100, full_on_time)
                   Ui.Tap(lighting, "PictureBox18")
                   Assert.Equal("99", lighting.Label9.Text)
                   full_on_time = 0
                   Ui.Tap(lighting, "PictureBox18")
                   Assert.Equal(0, full_on_time)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form36StepsEachTimeByTenMinutesAcrossMidnight()
        ' These are set outside Ui.Run because Module1's values are shared by every thread, unlike
        ' the screens.
        on_time1_hours = 23
        on_time1_minutes = 50
        off_time1_hours = 23
        off_time1_minutes = 50
        on_time2_hours = 23
        on_time2_minutes = 50
        off_time2_hours = 23
        off_time2_minutes = 50
        Ui.Run(Sub()
                   Dim lighting As Form36 = Forms.Form36
                   lighting.Show()
                   ' The up key, the down key and the label of each time.
                   For Each time As String() In {({"PictureBox1", "PictureBox2", "Label10"}),
                                                 ({"PictureBox8", "PictureBox14", "Label11"}),
                                                 ({"PictureBox9", "PictureBox15", "Label12"}),
                                                 ({"PictureBox11", "PictureBox16", "Label13"})}
                       ' Controls(name) searches only the form's direct children, so a label moved
                       ' into a panel would come back as Nothing.
                       Dim shown As Control = lighting.Controls(time(2))
                       ' Traced from 23:50: up gives 00:00 across midnight, up again 00:10, then
                       ' down twice gives 23:50 again.
                       Ui.Tap(lighting, time(0))
                       Assert.Equal("00:00", shown.Text)
                       Ui.Tap(lighting, time(0))
                       Assert.Equal("00:10", shown.Text)
                       Ui.Tap(lighting, time(1))
                       Ui.Tap(lighting, time(1))
                       Assert.Equal("23:50", shown.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Form36HomeLoadsTheEngineersPageAndNextShowsOnePage()
        ' With no zones and no bioscreen, Next must show Form27 rather than Form4.
        intensity = 37
        number_of_zones = 0
        bioscreen_enabled = False
        Ui.Run(Sub()
                   Dim lighting As Form36 = Forms.Form36
                   lighting.Show()
                   ' Home copies the values into Form32's boxes (TextBox86 gets 37) without
                   ' showing Form32, and returns to Form1.
                   Ui.Tap(lighting, "PictureBox3")
                   Assert.Equal("37", Forms.Form32.TextBox86.Text)
                   Assert.True(Forms.Form1.Visible)
                   Assert.False(lighting.Visible)

                   ' This is shown again because Home hid it.
                   lighting.Show()
                   Ui.Tap(lighting, "PictureBox5")
                   Assert.True(Forms.Form27.Visible)
                   Assert.False(Forms.Form4.Visible)
               End Sub)
    End Sub
End Class
