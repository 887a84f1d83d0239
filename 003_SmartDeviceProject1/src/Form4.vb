Imports System.ComponentModel

Namespace SmartDeviceProject1
''' <summary>
''' The settings page for the target air-change rate. It is only ever hidden, never closed, and it
''' redraws from the shared target_flow value on every timer tick.
''' </summary>
Public Class Form4
    ''' <summary>
    ''' These four flags are written only in Form4_Load, which sets the released state. The form is
    ''' hidden rather than closed, so they keep their values across visits to this page.
    ''' </summary>
    Dim minus_down As Boolean
    Dim minus_up As Boolean
    Dim plus_down As Boolean
    Dim plus_up As Boolean
    ''' <summary>
    ''' With no As clause and no initializer, these two fields are typed Object and hold Nothing
    ''' until some code assigns them.
    ''' </summary>
    Dim minus_down_count
    Dim plus_down_count

    ''' <summary>
    ''' There is no Handles clause here, so this method runs only if an event is attached to it with
    ''' AddHandler. When it does run, it returns to Form1 without the Form32.load_values call that
    ''' PictureBox2_Click makes first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Form1 is shown before this page is hidden, so at no point between the two calls is
        ' neither form visible.
        Form1.Show()
        ' screen_time is set to 0 whenever this page hands over to Form1, the same as in
        ' PictureBox2_Click.
        screen_time = 0
        ' Hide keeps target_flow, the button flags and Timer1 as they are. Showing this page again
        ' continues from that state without running Form4_Load again.
        Me.Hide()

    End Sub


    ''' <summary>
    ''' Any close request on this form ends up here. The handler turns it into a switch to Form37
    ''' rather than letting the form go away.
    ''' </summary>
    Private Sub Form4_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        ' Form37 is shown before this form is hidden. Every screen change on this page uses this
        ' Show-then-Hide order, so a form stays visible throughout each switch.
        Form37.Show()

        Me.Hide()

        ' Cancelling the close keeps this form alive and only hidden, with its fields and its
        ' running Timer1 intact. Form37 takes its place on screen, so a close request never
        ' destroys this page.
        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Load runs once per form instance. Because closing is cancelled and the form is only hidden,
    ''' this setup is not repeated when the page is shown again.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The caption is copied from the shared version value only here. A later change to version
        ' does not reach this form's title for as long as this instance lives.
        Me.Text = version

        ' Places this page at the shared start position, so switching screens does not appear to
        ' move the display.
        Me.Left = start_position_x
        ' The position is also set only at load. If start_position_x or start_position_y change
        ' later, this page keeps the position it took on its first load.
        Me.Top = start_position_y

        ' Fills Label1 from target_flow before the first timer tick, so the design-time "120" is
        ' replaced as soon as the page loads, for any value from 0 to 250.
        Call show_flow()

        ' The button state flags start as both buttons released.
        minus_down = False
        minus_up = True
        plus_down = False
        ' These flags are set after show_flow has run, but show_flow does not read them, so this
        ' order has no effect on the first display.
        plus_up = True


    End Sub

    ''' <summary>
    ''' Like Button1_Click, this returns to Form1, but it calls Form32.load_values first. Neither
    ''' handler writes target_flow, so the value chosen here stays in the shared variable exactly as
    ''' the buttons left it.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click

        ' Form32.load_values runs before Form1 is shown, so whatever it loads is in place when
        ' Form1 appears.
        Form32.load_values()

        Form1.Show()
        ' screen_time is set to 0 whenever this page hands over to Form1, the same as in
        ' Button1_Click.
        screen_time = 0

        ' Because this is Hide and not Close, Form4_Closing does not run on this path. This exit
        ' therefore ends on Form1 and never on Form37.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Writes target_flow as decimal text into Label1, but only for the whole numbers 0 to 250. The
    ''' first match exits, so for example 37 shows "37". Any value outside that range matches no
    ''' branch and leaves Label1 with whatever it showed before, including the designer's "120" if
    ''' the first call finds no match. The button limits below must stay within this range, or the
    ''' display stops following the value.
    ''' </summary>
    Private Sub show_flow()
        ' Each test compares target_flow with one whole number and ends in Exit Sub, so at most
        ' one assignment runs per call. For 0 the first comparison matches; for 250 the match is
        ' the 251st comparison, after 250 failed ones.
        If target_flow = 0 Then
            Label1.Text = "0"
            ' Without this Exit Sub the later comparisons would still run, but none of them can
            ' match a value that has already matched. The exit only saves work; it never changes
            ' what Label1 ends up showing.
            Exit Sub
        End If

        ' The text written always equals the plain decimal digits of the value, with no padding or
        ' separators. For example, 1 becomes "1", never "01" or "001".
        If target_flow = 1 Then
            Label1.Text = "1"
            Exit Sub
        End If

        If target_flow = 2 Then
            Label1.Text = "2"
            Exit Sub
        End If

        If target_flow = 3 Then
            Label1.Text = "3"
            Exit Sub
        End If

        If target_flow = 4 Then
            Label1.Text = "4"
            Exit Sub
        End If

        If target_flow = 5 Then
            Label1.Text = "5"
            Exit Sub
        End If

        If target_flow = 6 Then
            Label1.Text = "6"
            Exit Sub
        End If

        If target_flow = 7 Then
            Label1.Text = "7"
            Exit Sub
        End If

        If target_flow = 8 Then
            Label1.Text = "8"
            Exit Sub
        End If

        If target_flow = 9 Then
            Label1.Text = "9"
            Exit Sub
        End If

        If target_flow = 10 Then
            Label1.Text = "10"
            Exit Sub
        End If

        If target_flow = 11 Then
            Label1.Text = "11"
            Exit Sub
        End If

        If target_flow = 12 Then
            Label1.Text = "12"
            Exit Sub
        End If

        If target_flow = 13 Then
            Label1.Text = "13"
            Exit Sub
        End If

        If target_flow = 14 Then
            Label1.Text = "14"
            Exit Sub
        End If

        If target_flow = 15 Then
            Label1.Text = "15"
            Exit Sub
        End If

        If target_flow = 16 Then
            Label1.Text = "16"
            Exit Sub
        End If

        If target_flow = 17 Then
            Label1.Text = "17"
            Exit Sub
        End If

        If target_flow = 18 Then
            Label1.Text = "18"
            Exit Sub
        End If

        If target_flow = 19 Then
            Label1.Text = "19"
            Exit Sub
        End If

        If target_flow = 20 Then
            Label1.Text = "20"
            Exit Sub
        End If

        If target_flow = 21 Then
            Label1.Text = "21"
            Exit Sub
        End If

        If target_flow = 22 Then
            Label1.Text = "22"
            Exit Sub
        End If

        If target_flow = 23 Then
            Label1.Text = "23"
            Exit Sub
        End If

        If target_flow = 24 Then
            Label1.Text = "24"
            Exit Sub
        End If

        If target_flow = 25 Then
            Label1.Text = "25"
            Exit Sub
        End If

        If target_flow = 26 Then
            Label1.Text = "26"
            Exit Sub
        End If

        If target_flow = 27 Then
            Label1.Text = "27"
            Exit Sub
        End If

        If target_flow = 28 Then
            Label1.Text = "28"
            Exit Sub
        End If

        If target_flow = 29 Then
            Label1.Text = "29"
            Exit Sub
        End If

        If target_flow = 30 Then
            Label1.Text = "30"
            Exit Sub
        End If

        If target_flow = 31 Then
            Label1.Text = "31"
            Exit Sub
        End If

        If target_flow = 32 Then
            Label1.Text = "32"
            Exit Sub
        End If

        If target_flow = 33 Then
            Label1.Text = "33"
            Exit Sub
        End If

        If target_flow = 34 Then
            Label1.Text = "34"
            Exit Sub
        End If

        If target_flow = 35 Then
            Label1.Text = "35"
            Exit Sub
        End If

        If target_flow = 36 Then
            Label1.Text = "36"
            Exit Sub
        End If

        If target_flow = 37 Then
            Label1.Text = "37"
            Exit Sub
        End If

        If target_flow = 38 Then
            Label1.Text = "38"
            Exit Sub
        End If

        If target_flow = 39 Then
            Label1.Text = "39"
            Exit Sub
        End If

        If target_flow = 40 Then
            Label1.Text = "40"
            Exit Sub
        End If

        If target_flow = 41 Then
            Label1.Text = "41"
            Exit Sub
        End If

        If target_flow = 42 Then
            Label1.Text = "42"
            Exit Sub
        End If

        If target_flow = 43 Then
            Label1.Text = "43"
            Exit Sub
        End If

        If target_flow = 44 Then
            Label1.Text = "44"
            Exit Sub
        End If

        If target_flow = 45 Then
            Label1.Text = "45"
            Exit Sub
        End If

        If target_flow = 46 Then
            Label1.Text = "46"
            Exit Sub
        End If

        If target_flow = 47 Then
            Label1.Text = "47"
            Exit Sub
        End If

        If target_flow = 48 Then
            Label1.Text = "48"
            Exit Sub
        End If

        If target_flow = 49 Then
            Label1.Text = "49"
            Exit Sub
        End If

        If target_flow = 50 Then
            Label1.Text = "50"
            Exit Sub
        End If

        If target_flow = 51 Then
            Label1.Text = "51"
            Exit Sub
        End If

        If target_flow = 52 Then
            Label1.Text = "52"
            Exit Sub
        End If

        If target_flow = 53 Then
            Label1.Text = "53"
            Exit Sub
        End If

        If target_flow = 54 Then
            Label1.Text = "54"
            Exit Sub
        End If

        If target_flow = 55 Then
            Label1.Text = "55"
            Exit Sub
        End If

        If target_flow = 56 Then
            Label1.Text = "56"
            Exit Sub
        End If

        If target_flow = 57 Then
            Label1.Text = "57"
            Exit Sub
        End If

        If target_flow = 58 Then
            Label1.Text = "58"
            Exit Sub
        End If

        If target_flow = 59 Then
            Label1.Text = "59"
            Exit Sub
        End If

        If target_flow = 60 Then
            Label1.Text = "60"
            Exit Sub
        End If

        If target_flow = 61 Then
            Label1.Text = "61"
            Exit Sub
        End If

        If target_flow = 62 Then
            Label1.Text = "62"
            Exit Sub
        End If

        If target_flow = 63 Then
            Label1.Text = "63"
            Exit Sub
        End If

        If target_flow = 64 Then
            Label1.Text = "64"
            Exit Sub
        End If

        If target_flow = 65 Then
            Label1.Text = "65"
            Exit Sub
        End If

        If target_flow = 66 Then
            Label1.Text = "66"
            Exit Sub
        End If

        If target_flow = 67 Then
            Label1.Text = "67"
            Exit Sub
        End If

        If target_flow = 68 Then
            Label1.Text = "68"
            Exit Sub
        End If

        If target_flow = 69 Then
            Label1.Text = "69"
            Exit Sub
        End If

        If target_flow = 70 Then
            Label1.Text = "70"
            Exit Sub
        End If

        If target_flow = 71 Then
            Label1.Text = "71"
            Exit Sub
        End If

        If target_flow = 72 Then
            Label1.Text = "72"
            Exit Sub
        End If

        If target_flow = 73 Then
            Label1.Text = "73"
            Exit Sub
        End If

        If target_flow = 74 Then
            Label1.Text = "74"
            Exit Sub
        End If

        If target_flow = 75 Then
            Label1.Text = "75"
            Exit Sub
        End If

        If target_flow = 76 Then
            Label1.Text = "76"
            Exit Sub
        End If

        If target_flow = 77 Then
            Label1.Text = "77"
            Exit Sub
        End If

        If target_flow = 78 Then
            Label1.Text = "78"
            Exit Sub
        End If

        If target_flow = 79 Then
            Label1.Text = "79"
            Exit Sub
        End If

        If target_flow = 80 Then
            Label1.Text = "80"
            Exit Sub
        End If

        If target_flow = 81 Then
            Label1.Text = "81"
            Exit Sub
        End If

        If target_flow = 82 Then
            Label1.Text = "82"
            Exit Sub
        End If

        If target_flow = 83 Then
            Label1.Text = "83"
            Exit Sub
        End If

        If target_flow = 84 Then
            Label1.Text = "84"
            Exit Sub
        End If

        If target_flow = 85 Then
            Label1.Text = "85"
            Exit Sub
        End If

        If target_flow = 86 Then
            Label1.Text = "86"
            Exit Sub
        End If

        If target_flow = 87 Then
            Label1.Text = "87"
            Exit Sub
        End If

        If target_flow = 88 Then
            Label1.Text = "88"
            Exit Sub
        End If

        If target_flow = 89 Then
            Label1.Text = "89"
            Exit Sub
        End If

        If target_flow = 90 Then
            Label1.Text = "90"
            Exit Sub
        End If

        If target_flow = 91 Then
            Label1.Text = "91"
            Exit Sub
        End If

        If target_flow = 92 Then
            Label1.Text = "92"
            Exit Sub
        End If

        If target_flow = 93 Then
            Label1.Text = "93"
            Exit Sub
        End If

        If target_flow = 94 Then
            Label1.Text = "94"
            Exit Sub
        End If

        If target_flow = 95 Then
            Label1.Text = "95"
            Exit Sub
        End If

        If target_flow = 96 Then
            Label1.Text = "96"
            Exit Sub
        End If

        If target_flow = 97 Then
            Label1.Text = "97"
            Exit Sub
        End If

        If target_flow = 98 Then
            Label1.Text = "98"
            Exit Sub
        End If

        If target_flow = 99 Then
            Label1.Text = "99"
            Exit Sub
        End If

        ' From 100 on the text is three characters long. "250" is the longest string this method
        ' can write.
        If target_flow = 100 Then
            Label1.Text = "100"
            Exit Sub
        End If

        If target_flow = 101 Then
            Label1.Text = "101"
            Exit Sub
        End If

        If target_flow = 102 Then
            Label1.Text = "102"
            Exit Sub
        End If

        If target_flow = 103 Then
            Label1.Text = "103"
            Exit Sub
        End If

        If target_flow = 104 Then
            Label1.Text = "104"
            Exit Sub
        End If

        If target_flow = 105 Then
            Label1.Text = "105"
            Exit Sub
        End If

        If target_flow = 106 Then
            Label1.Text = "106"
            Exit Sub
        End If

        If target_flow = 107 Then
            Label1.Text = "107"
            Exit Sub
        End If

        If target_flow = 108 Then
            Label1.Text = "108"
            Exit Sub
        End If

        If target_flow = 109 Then
            Label1.Text = "109"
            Exit Sub
        End If

        If target_flow = 110 Then
            Label1.Text = "110"
            Exit Sub
        End If

        If target_flow = 111 Then
            Label1.Text = "111"
            Exit Sub
        End If

        If target_flow = 112 Then
            Label1.Text = "112"
            Exit Sub
        End If

        If target_flow = 113 Then
            Label1.Text = "113"
            Exit Sub
        End If

        If target_flow = 114 Then
            Label1.Text = "114"
            Exit Sub
        End If

        If target_flow = 115 Then
            Label1.Text = "115"
            Exit Sub
        End If

        If target_flow = 116 Then
            Label1.Text = "116"
            Exit Sub
        End If

        If target_flow = 117 Then
            Label1.Text = "117"
            Exit Sub
        End If

        If target_flow = 118 Then
            Label1.Text = "118"
            Exit Sub
        End If

        If target_flow = 119 Then
            Label1.Text = "119"
            Exit Sub
        End If

        ' "120" is also the text Label1 holds before the first call. So when target_flow is 120 at
        ' load, this branch rewrites the same text and the label shows no visible change.
        If target_flow = 120 Then
            Label1.Text = "120"
            Exit Sub
        End If

        If target_flow = 121 Then
            Label1.Text = "121"
            Exit Sub
        End If

        If target_flow = 122 Then
            Label1.Text = "122"
            Exit Sub
        End If

        If target_flow = 123 Then
            Label1.Text = "123"
            Exit Sub
        End If

        If target_flow = 124 Then
            Label1.Text = "124"
            Exit Sub
        End If

        If target_flow = 125 Then
            Label1.Text = "125"
            Exit Sub
        End If

        If target_flow = 126 Then
            Label1.Text = "126"
            Exit Sub
        End If

        If target_flow = 127 Then
            Label1.Text = "127"
            Exit Sub
        End If

        If target_flow = 128 Then
            Label1.Text = "128"
            Exit Sub
        End If

        If target_flow = 129 Then
            Label1.Text = "129"
            Exit Sub
        End If

        If target_flow = 130 Then
            Label1.Text = "130"
            Exit Sub
        End If

        If target_flow = 131 Then
            Label1.Text = "131"
            Exit Sub
        End If

        If target_flow = 132 Then
            Label1.Text = "132"
            Exit Sub
        End If

        If target_flow = 133 Then
            Label1.Text = "133"
            Exit Sub
        End If

        If target_flow = 134 Then
            Label1.Text = "134"
            Exit Sub
        End If

        If target_flow = 135 Then
            Label1.Text = "135"
            Exit Sub
        End If

        If target_flow = 136 Then
            Label1.Text = "136"
            Exit Sub
        End If

        If target_flow = 137 Then
            Label1.Text = "137"
            Exit Sub
        End If

        If target_flow = 138 Then
            Label1.Text = "138"
            Exit Sub
        End If

        If target_flow = 139 Then
            Label1.Text = "139"
            Exit Sub
        End If

        If target_flow = 140 Then
            Label1.Text = "140"
            Exit Sub
        End If

        If target_flow = 141 Then
            Label1.Text = "141"
            Exit Sub
        End If

        If target_flow = 142 Then
            Label1.Text = "142"
            Exit Sub
        End If

        If target_flow = 143 Then
            Label1.Text = "143"
            Exit Sub
        End If

        If target_flow = 144 Then
            Label1.Text = "144"
            Exit Sub
        End If

        If target_flow = 145 Then
            Label1.Text = "145"
            Exit Sub
        End If

        If target_flow = 146 Then
            Label1.Text = "146"
            Exit Sub
        End If

        If target_flow = 147 Then
            Label1.Text = "147"
            Exit Sub
        End If

        If target_flow = 148 Then
            Label1.Text = "148"
            Exit Sub
        End If

        If target_flow = 149 Then
            Label1.Text = "149"
            Exit Sub
        End If

        If target_flow = 150 Then
            Label1.Text = "150"
            Exit Sub
        End If

        If target_flow = 151 Then
            Label1.Text = "151"
            Exit Sub
        End If

        If target_flow = 152 Then
            Label1.Text = "152"
            Exit Sub
        End If

        If target_flow = 153 Then
            Label1.Text = "153"
            Exit Sub
        End If

        If target_flow = 154 Then
            Label1.Text = "154"
            Exit Sub
        End If

        If target_flow = 155 Then
            Label1.Text = "155"
            Exit Sub
        End If

        If target_flow = 156 Then
            Label1.Text = "156"
            Exit Sub
        End If

        If target_flow = 157 Then
            Label1.Text = "157"
            Exit Sub
        End If

        If target_flow = 158 Then
            Label1.Text = "158"
            Exit Sub
        End If

        If target_flow = 159 Then
            Label1.Text = "159"
            Exit Sub
        End If

        If target_flow = 160 Then
            Label1.Text = "160"
            Exit Sub
        End If

        If target_flow = 161 Then
            Label1.Text = "161"
            Exit Sub
        End If

        If target_flow = 162 Then
            Label1.Text = "162"
            Exit Sub
        End If

        If target_flow = 163 Then
            Label1.Text = "163"
            Exit Sub
        End If

        If target_flow = 164 Then
            Label1.Text = "164"
            Exit Sub
        End If

        If target_flow = 165 Then
            Label1.Text = "165"
            Exit Sub
        End If

        If target_flow = 166 Then
            Label1.Text = "166"
            Exit Sub
        End If

        If target_flow = 167 Then
            Label1.Text = "167"
            Exit Sub
        End If

        If target_flow = 168 Then
            Label1.Text = "168"
            Exit Sub
        End If

        If target_flow = 169 Then
            Label1.Text = "169"
            Exit Sub
        End If

        If target_flow = 170 Then
            Label1.Text = "170"
            Exit Sub
        End If

        If target_flow = 171 Then
            Label1.Text = "171"
            Exit Sub
        End If

        If target_flow = 172 Then
            Label1.Text = "172"
            Exit Sub
        End If

        If target_flow = 173 Then
            Label1.Text = "173"
            Exit Sub
        End If

        If target_flow = 174 Then
            Label1.Text = "174"
            Exit Sub
        End If

        If target_flow = 175 Then
            Label1.Text = "175"
            Exit Sub
        End If

        If target_flow = 176 Then
            Label1.Text = "176"
            Exit Sub
        End If

        If target_flow = 177 Then
            Label1.Text = "177"
            Exit Sub
        End If

        If target_flow = 178 Then
            Label1.Text = "178"
            Exit Sub
        End If

        If target_flow = 179 Then
            Label1.Text = "179"
            Exit Sub
        End If

        If target_flow = 180 Then
            Label1.Text = "180"
            Exit Sub
        End If

        If target_flow = 181 Then
            Label1.Text = "181"
            Exit Sub
        End If

        If target_flow = 182 Then
            Label1.Text = "182"
            Exit Sub
        End If

        If target_flow = 183 Then
            Label1.Text = "183"
            Exit Sub
        End If

        If target_flow = 184 Then
            Label1.Text = "184"
            Exit Sub
        End If

        If target_flow = 185 Then
            Label1.Text = "185"
            Exit Sub
        End If

        If target_flow = 186 Then
            Label1.Text = "186"
            Exit Sub
        End If

        If target_flow = 187 Then
            Label1.Text = "187"
            Exit Sub
        End If

        If target_flow = 188 Then
            Label1.Text = "188"
            Exit Sub
        End If

        If target_flow = 189 Then
            Label1.Text = "189"
            Exit Sub
        End If

        If target_flow = 190 Then
            Label1.Text = "190"
            Exit Sub
        End If

        If target_flow = 191 Then
            Label1.Text = "191"
            Exit Sub
        End If

        If target_flow = 192 Then
            Label1.Text = "192"
            Exit Sub
        End If

        If target_flow = 193 Then
            Label1.Text = "193"
            Exit Sub
        End If

        If target_flow = 194 Then
            Label1.Text = "194"
            Exit Sub
        End If

        If target_flow = 195 Then
            Label1.Text = "195"
            Exit Sub
        End If

        If target_flow = 196 Then
            Label1.Text = "196"
            Exit Sub
        End If

        If target_flow = 197 Then
            Label1.Text = "197"
            Exit Sub
        End If

        If target_flow = 198 Then
            Label1.Text = "198"
            Exit Sub
        End If

        If target_flow = 199 Then
            Label1.Text = "199"
            Exit Sub
        End If

        If target_flow = 200 Then
            Label1.Text = "200"
            Exit Sub
        End If

        If target_flow = 201 Then
            Label1.Text = "201"
            Exit Sub
        End If

        If target_flow = 202 Then
            Label1.Text = "202"
            Exit Sub
        End If

        If target_flow = 203 Then
            Label1.Text = "203"
            Exit Sub
        End If

        If target_flow = 204 Then
            Label1.Text = "204"
            Exit Sub
        End If

        If target_flow = 205 Then
            Label1.Text = "205"
            Exit Sub
        End If

        If target_flow = 206 Then
            Label1.Text = "206"
            Exit Sub
        End If

        If target_flow = 207 Then
            Label1.Text = "207"
            Exit Sub
        End If

        If target_flow = 208 Then
            Label1.Text = "208"
            Exit Sub
        End If

        If target_flow = 209 Then
            Label1.Text = "209"
            Exit Sub
        End If

        If target_flow = 210 Then
            Label1.Text = "210"
            Exit Sub
        End If

        If target_flow = 211 Then
            Label1.Text = "211"
            Exit Sub
        End If

        If target_flow = 212 Then
            Label1.Text = "212"
            Exit Sub
        End If

        If target_flow = 213 Then
            Label1.Text = "213"
            Exit Sub
        End If

        If target_flow = 214 Then
            Label1.Text = "214"
            Exit Sub
        End If

        If target_flow = 215 Then
            Label1.Text = "215"
            Exit Sub
        End If

        If target_flow = 216 Then
            Label1.Text = "216"
            Exit Sub
        End If

        If target_flow = 217 Then
            Label1.Text = "217"
            Exit Sub
        End If

        If target_flow = 218 Then
            Label1.Text = "218"
            Exit Sub
        End If

        If target_flow = 219 Then
            Label1.Text = "219"
            Exit Sub
        End If

        If target_flow = 220 Then
            Label1.Text = "220"
            Exit Sub
        End If

        If target_flow = 221 Then
            Label1.Text = "221"
            Exit Sub
        End If

        If target_flow = 222 Then
            Label1.Text = "222"
            Exit Sub
        End If

        If target_flow = 223 Then
            Label1.Text = "223"
            Exit Sub
        End If

        If target_flow = 224 Then
            Label1.Text = "224"
            Exit Sub
        End If

        If target_flow = 225 Then
            Label1.Text = "225"
            Exit Sub
        End If

        If target_flow = 226 Then
            Label1.Text = "226"
            Exit Sub
        End If

        If target_flow = 227 Then
            Label1.Text = "227"
            Exit Sub
        End If

        If target_flow = 228 Then
            Label1.Text = "228"
            Exit Sub
        End If

        If target_flow = 229 Then
            Label1.Text = "229"
            Exit Sub
        End If

        If target_flow = 230 Then
            Label1.Text = "230"
            Exit Sub
        End If

        If target_flow = 231 Then
            Label1.Text = "231"
            Exit Sub
        End If

        If target_flow = 232 Then
            Label1.Text = "232"
            Exit Sub
        End If

        If target_flow = 233 Then
            Label1.Text = "233"
            Exit Sub
        End If

        If target_flow = 234 Then
            Label1.Text = "234"
            Exit Sub
        End If

        If target_flow = 235 Then
            Label1.Text = "235"
            Exit Sub
        End If

        If target_flow = 236 Then
            Label1.Text = "236"
            Exit Sub
        End If

        If target_flow = 237 Then
            Label1.Text = "237"
            Exit Sub
        End If

        If target_flow = 238 Then
            Label1.Text = "238"
            Exit Sub
        End If

        If target_flow = 239 Then
            Label1.Text = "239"
            Exit Sub
        End If

        If target_flow = 240 Then
            Label1.Text = "240"
            Exit Sub
        End If

        If target_flow = 241 Then
            Label1.Text = "241"
            Exit Sub
        End If

        If target_flow = 242 Then
            Label1.Text = "242"
            Exit Sub
        End If

        If target_flow = 243 Then
            Label1.Text = "243"
            Exit Sub
        End If

        If target_flow = 244 Then
            Label1.Text = "244"
            Exit Sub
        End If

        If target_flow = 245 Then
            Label1.Text = "245"
            Exit Sub
        End If

        If target_flow = 246 Then
            Label1.Text = "246"
            Exit Sub
        End If

        If target_flow = 247 Then
            Label1.Text = "247"
            Exit Sub
        End If

        If target_flow = 248 Then
            Label1.Text = "248"
            Exit Sub
        End If

        If target_flow = 249 Then
            Label1.Text = "249"
            Exit Sub
        End If

        ' This is the last test. A target_flow below 0, above 250, or between two whole numbers
        ' (if its type allows fractions) passes every test, and the method returns without
        ' touching Label1.
        If target_flow = 250 Then
            Label1.Text = "250"
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The minus button: each press lowers target_flow by one.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseDown

        ' Focus moves input focus to the form and returns whether that worked. The rate changes
        ' only when it returns True, so a press that cannot take focus leaves target_flow as it
        ' was.
        If Me.Focus Then

            ' Lower limit 0: a press at 1 gives 0, and a press at 0 leaves 0 unchanged. Each
            ' MouseDown steps exactly once, and holding the button down does not repeat it.
            If target_flow > 0 Then target_flow = target_flow - 1

            ' Updates the digits straight away instead of waiting for the next timer tick.
            Call show_flow()
        End If

    End Sub

    ''' <summary>
    ''' The plus button: each press raises target_flow by one.
    ''' </summary>
    Private Sub PictureBox5_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox5.MouseDown

        ' Both step handlers use MouseDown, which fires when the picture is pressed rather than
        ' released. The value therefore changes at once, even if the press then slides off the
        ' picture. When Focus returns False, both the step and this immediate redraw are skipped.
        ' Worked example: starting at 120, three presses here give 121, 122 and 123, and Label1
        ' reads "123" right after the third press.
        If Me.Focus Then

            ' Upper limit 250, the highest value show_flow can print: 249 becomes 250, and 250
            ' stays 250. Raising this limit without extending show_flow would freeze the display
            ' at "250".
            If target_flow < 250 Then target_flow = target_flow + 1

            ' Updates the digits straight away instead of waiting for the next timer tick.
            Call show_flow()
        End If

    End Sub


    ''' <summary>
    ''' This handler changes no value on this page; it only decides which screen replaces it. Like
    ''' PictureBox3_Click_1, it leaves screen_time untouched, whereas both exits to Form1 set it to
    ''' 0.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox4.Click

        ' bioscreen_enabled chooses between Form29 and Form36. Either way this page is hidden, not
        ' closed.
        If bioscreen_enabled Then
            ' Showing the next screen before hiding this one matches the order used by the other
            ' exits on this page.
            Form29.Show()
            ' Timer1 keeps ticking after this Hide. PictureBox8 and Label1 are therefore already
            ' current when this page is shown again, with no redraw needed at that moment.
            Me.Hide()
        Else
            ' Whenever bioscreen_enabled tests False, control lands here, so Form36 is the screen
            ' used while that flag is off.
            Form36.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The _1 suffix is part of the name only. The Handles PictureBox3.Click clause is what ties
    ''' this method to the click.
    ''' </summary>
    Private Sub PictureBox3_Click_1(ByVal sender As System.Object, ByVal e As EventArgs) Handles PictureBox3.Click



        ' Only a count of exactly 1 leads to Form26. Every other value, including 0, leads to
        ' Form25.
        If number_of_zones = 1 Then
            ' Only Show is called inside the branch. The single Hide after the If serves both
            ' outcomes, so whichever form is chosen appears before this page is hidden.
            Form26.Show()
        Else
            Form25.Show()
        End If

        ' Hiding instead of closing keeps this form's state and timer for the next time it is
        ' shown.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Timer1 is enabled in the designer with a 10 ms interval, so this runs roughly a hundred
    ''' times a second. Hiding the form does not stop a Windows Forms timer, so it also keeps
    ''' running while another screen is in front.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' PictureBox8 sits exactly over PictureBox10 at (0, 240), 80 by 240, and was added to
        ' Controls first, so it is on top. Hiding it uncovers PictureBox10 rather than leaving a
        ' blank strip.
        If alarm_present Then
            ' alarm_present is checked again on every tick. PictureBox8 follows it within one
            ' timer interval, including while another screen is in front of this one.
            PictureBox8.Visible = True
        Else
            ' Between them, the If and the Else always assign. After each tick,
            ' PictureBox8.Visible matches alarm_present, whatever other code may have set it to in
            ' between.
            PictureBox8.Visible = False
        End If
        ' Redrawing on every tick picks up target_flow changes made anywhere else within about 10
        ' ms, not only those made with the buttons on this page.
        Call show_flow()
    End Sub


End Class
End Namespace
