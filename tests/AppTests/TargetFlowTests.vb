Imports My.MyProject

''' <summary>
''' Form4 and Form27 set target_flow, Form28 sets target_flow2.
''' </summary>
Public Class TargetFlowTests

    Private Shared Sub Check(ByVal page As Form, ByVal minus As String, ByVal plus As String,
                             ByVal setFlow As Action(Of Integer), ByVal flow As Func(Of Integer))
        ' Press raises MouseDown, not Click, because the flow keys act on it. Traced: 1 minus
        ' twice stays at 0, and 249 plus twice stays at 250.
        page.Show()
        setFlow(1)
        Ui.Press(page, minus)
        Ui.Press(page, minus)
        Assert.Equal(0, flow())
        Assert.Equal("0", page.Controls("Label1").Text)
        setFlow(249)
        Ui.Press(page, plus)
        Ui.Press(page, plus)
        Assert.Equal(250, flow())
        Assert.Equal("250", page.Controls("Label1").Text)

        ' Next goes to Form29 when the bioscreen is enabled, and to Form36 otherwise.
        bioscreen_enabled = True
        Ui.Tap(page, "PictureBox4")
        Assert.True(Forms.Form29.Visible)
        Assert.False(page.Visible)
        ' Form29 and Form36 are hidden again so the next page's visibility checks cannot pass on a
        ' leftover screen.
        Forms.Form29.Hide()
        page.Show()
        bioscreen_enabled = False
        Ui.Tap(page, "PictureBox4")
        Assert.True(Forms.Form36.Visible)
        Assert.False(page.Visible)
        Forms.Form36.Hide()
    End Sub

    <Fact>
    Public Sub TargetFlowStaysWithin0To250AndNextFollowsTheBioscreen()
        Ui.Run(Sub()
                   ' Form27 and Form28 share key names, while Form4 uses PictureBox1 for minus and
                   ' PictureBox5 for plus.
                   Check(Forms.Form4, "PictureBox1", "PictureBox5", Sub(value) target_flow = value, Function() target_flow)
                   Check(Forms.Form27, "PictureBox2", "PictureBox1", Sub(value) target_flow = value, Function() target_flow)
                   Check(Forms.Form28, "PictureBox2", "PictureBox1", Sub(value) target_flow2 = value, Function() target_flow2)
               End Sub)
    End Sub
End Class
