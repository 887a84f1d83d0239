' A settings screen that lets the user step the shared target_flow value one unit at a time
' between 0 and 250 and shows it as text in Label1. Two picture boxes act as minus and plus keys,
' and show_flow redraws the label after each step. Other picture boxes switch to other forms by
' showing the next one and hiding this one, so this instance and its state are kept. Closing the
' window is cancelled and redirected to Form37, and Timer1 keeps the alarm icon matched to the
' shared alarm_present flag. version, start_position_x/y, target_flow, screen_time, alarm_present
' and bioscreen_enabled are not declared here; the form reads and writes them as shared state.
Namespace SmartDeviceProject1
Public Class Form27

    ''' <summary>
    ''' Press-state flags for the minus and plus keys. Form27_Load sets both down flags to False and
    ''' both up flags to True each time it runs.
    ''' </summary>
    Private minus_down As Boolean
    Private minus_up As Boolean
    Private plus_down As Boolean
    Private plus_up As Boolean
    ''' <summary>
    ''' These counters have no As clause, so they take the default type Object.
    ''' </summary>
    Private minus_down_count
    Private plus_down_count

    ''' <summary>
    ''' Form32.load_values runs first. Then the shared scroll flag and the screen_time counter are
    ''' cleared before Form1 is shown, so Form1 starts with scroll off and screen_time at 0.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Form32.load_values()
        Module1.scroll = False
        screen_time = 0
        Form1.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the window from closing and being disposed. Form37 is shown and this
    ''' form is only hidden, so it can be shown again later with its values intact.
    ''' </summary>
    Private Sub Form27_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Load is raised only before the form is first displayed. Caption, position, label text and
    ''' key flags are therefore set once per instance, not each time Show is called after Hide. A
    ''' change to target_flow made elsewhere while this form is hidden appears only after the next
    ''' plus or minus press.
    ''' </summary>
    Private Sub Form27_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = version
        Me.Left = start_position_x
        Me.Top = start_position_y
        ' The label is filled from target_flow before the form first appears, so it never shows
        ' its designer text once the screen is visible.
        show_flow()

        minus_down = False
        minus_up = True
        plus_down = False
        plus_up = True
    End Sub

    ''' <summary>
    ''' Another navigation key: Form24 is shown and this form is hidden, with target_flow left as it
    ''' is.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Form24.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Turns target_flow into label text using one comparison per integer from 0 to 250. Every If
    ''' is tested, but at most one can match, so the label shows the decimal form of the value. For
    ''' example, target_flow = 37 matches only the "37" line. A value that matches none of them,
    ''' such as -1 or 251, leaves the previous label text unchanged instead of raising an error.
    ''' </summary>
    Private Sub show_flow()
        ' The lowest displayable value, 0, is the same floor the minus key stops at.
        If target_flow = 0 Then Label1.Text = "0"
        If target_flow = 1 Then Label1.Text = "1"
        If target_flow = 2 Then Label1.Text = "2"
        If target_flow = 3 Then Label1.Text = "3"
        If target_flow = 4 Then Label1.Text = "4"
        If target_flow = 5 Then Label1.Text = "5"
        If target_flow = 6 Then Label1.Text = "6"
        If target_flow = 7 Then Label1.Text = "7"
        If target_flow = 8 Then Label1.Text = "8"
        If target_flow = 9 Then Label1.Text = "9"
        If target_flow = 10 Then Label1.Text = "10"
        If target_flow = 11 Then Label1.Text = "11"
        If target_flow = 12 Then Label1.Text = "12"
        If target_flow = 13 Then Label1.Text = "13"
        If target_flow = 14 Then Label1.Text = "14"
        If target_flow = 15 Then Label1.Text = "15"
        If target_flow = 16 Then Label1.Text = "16"
        If target_flow = 17 Then Label1.Text = "17"
        If target_flow = 18 Then Label1.Text = "18"
        If target_flow = 19 Then Label1.Text = "19"
        If target_flow = 20 Then Label1.Text = "20"
        If target_flow = 21 Then Label1.Text = "21"
        If target_flow = 22 Then Label1.Text = "22"
        If target_flow = 23 Then Label1.Text = "23"
        If target_flow = 24 Then Label1.Text = "24"
        If target_flow = 25 Then Label1.Text = "25"
        If target_flow = 26 Then Label1.Text = "26"
        If target_flow = 27 Then Label1.Text = "27"
        If target_flow = 28 Then Label1.Text = "28"
        If target_flow = 29 Then Label1.Text = "29"
        If target_flow = 30 Then Label1.Text = "30"
        If target_flow = 31 Then Label1.Text = "31"
        If target_flow = 32 Then Label1.Text = "32"
        If target_flow = 33 Then Label1.Text = "33"
        If target_flow = 34 Then Label1.Text = "34"
        If target_flow = 35 Then Label1.Text = "35"
        If target_flow = 36 Then Label1.Text = "36"
        If target_flow = 37 Then Label1.Text = "37"
        If target_flow = 38 Then Label1.Text = "38"
        If target_flow = 39 Then Label1.Text = "39"
        If target_flow = 40 Then Label1.Text = "40"
        If target_flow = 41 Then Label1.Text = "41"
        If target_flow = 42 Then Label1.Text = "42"
        If target_flow = 43 Then Label1.Text = "43"
        If target_flow = 44 Then Label1.Text = "44"
        If target_flow = 45 Then Label1.Text = "45"
        If target_flow = 46 Then Label1.Text = "46"
        If target_flow = 47 Then Label1.Text = "47"
        If target_flow = 48 Then Label1.Text = "48"
        If target_flow = 49 Then Label1.Text = "49"
        If target_flow = 50 Then Label1.Text = "50"
        If target_flow = 51 Then Label1.Text = "51"
        If target_flow = 52 Then Label1.Text = "52"
        If target_flow = 53 Then Label1.Text = "53"
        If target_flow = 54 Then Label1.Text = "54"
        If target_flow = 55 Then Label1.Text = "55"
        If target_flow = 56 Then Label1.Text = "56"
        If target_flow = 57 Then Label1.Text = "57"
        If target_flow = 58 Then Label1.Text = "58"
        If target_flow = 59 Then Label1.Text = "59"
        If target_flow = 60 Then Label1.Text = "60"
        If target_flow = 61 Then Label1.Text = "61"
        If target_flow = 62 Then Label1.Text = "62"
        If target_flow = 63 Then Label1.Text = "63"
        If target_flow = 64 Then Label1.Text = "64"
        If target_flow = 65 Then Label1.Text = "65"
        If target_flow = 66 Then Label1.Text = "66"
        If target_flow = 67 Then Label1.Text = "67"
        If target_flow = 68 Then Label1.Text = "68"
        If target_flow = 69 Then Label1.Text = "69"
        If target_flow = 70 Then Label1.Text = "70"
        If target_flow = 71 Then Label1.Text = "71"
        If target_flow = 72 Then Label1.Text = "72"
        If target_flow = 73 Then Label1.Text = "73"
        If target_flow = 74 Then Label1.Text = "74"
        If target_flow = 75 Then Label1.Text = "75"
        If target_flow = 76 Then Label1.Text = "76"
        If target_flow = 77 Then Label1.Text = "77"
        If target_flow = 78 Then Label1.Text = "78"
        If target_flow = 79 Then Label1.Text = "79"
        If target_flow = 80 Then Label1.Text = "80"
        If target_flow = 81 Then Label1.Text = "81"
        If target_flow = 82 Then Label1.Text = "82"
        If target_flow = 83 Then Label1.Text = "83"
        If target_flow = 84 Then Label1.Text = "84"
        If target_flow = 85 Then Label1.Text = "85"
        If target_flow = 86 Then Label1.Text = "86"
        If target_flow = 87 Then Label1.Text = "87"
        If target_flow = 88 Then Label1.Text = "88"
        If target_flow = 89 Then Label1.Text = "89"
        If target_flow = 90 Then Label1.Text = "90"
        If target_flow = 91 Then Label1.Text = "91"
        If target_flow = 92 Then Label1.Text = "92"
        If target_flow = 93 Then Label1.Text = "93"
        If target_flow = 94 Then Label1.Text = "94"
        If target_flow = 95 Then Label1.Text = "95"
        If target_flow = 96 Then Label1.Text = "96"
        If target_flow = 97 Then Label1.Text = "97"
        If target_flow = 98 Then Label1.Text = "98"
        If target_flow = 99 Then Label1.Text = "99"
        If target_flow = 100 Then Label1.Text = "100"
        If target_flow = 101 Then Label1.Text = "101"
        If target_flow = 102 Then Label1.Text = "102"
        If target_flow = 103 Then Label1.Text = "103"
        If target_flow = 104 Then Label1.Text = "104"
        If target_flow = 105 Then Label1.Text = "105"
        If target_flow = 106 Then Label1.Text = "106"
        If target_flow = 107 Then Label1.Text = "107"
        If target_flow = 108 Then Label1.Text = "108"
        If target_flow = 109 Then Label1.Text = "109"
        If target_flow = 110 Then Label1.Text = "110"
        If target_flow = 111 Then Label1.Text = "111"
        If target_flow = 112 Then Label1.Text = "112"
        If target_flow = 113 Then Label1.Text = "113"
        If target_flow = 114 Then Label1.Text = "114"
        If target_flow = 115 Then Label1.Text = "115"
        If target_flow = 116 Then Label1.Text = "116"
        If target_flow = 117 Then Label1.Text = "117"
        If target_flow = 118 Then Label1.Text = "118"
        If target_flow = 119 Then Label1.Text = "119"
        If target_flow = 120 Then Label1.Text = "120"
        If target_flow = 121 Then Label1.Text = "121"
        If target_flow = 122 Then Label1.Text = "122"
        If target_flow = 123 Then Label1.Text = "123"
        If target_flow = 124 Then Label1.Text = "124"
        If target_flow = 125 Then Label1.Text = "125"
        If target_flow = 126 Then Label1.Text = "126"
        If target_flow = 127 Then Label1.Text = "127"
        If target_flow = 128 Then Label1.Text = "128"
        If target_flow = 129 Then Label1.Text = "129"
        If target_flow = 130 Then Label1.Text = "130"
        If target_flow = 131 Then Label1.Text = "131"
        If target_flow = 132 Then Label1.Text = "132"
        If target_flow = 133 Then Label1.Text = "133"
        If target_flow = 134 Then Label1.Text = "134"
        If target_flow = 135 Then Label1.Text = "135"
        If target_flow = 136 Then Label1.Text = "136"
        If target_flow = 137 Then Label1.Text = "137"
        If target_flow = 138 Then Label1.Text = "138"
        If target_flow = 139 Then Label1.Text = "139"
        If target_flow = 140 Then Label1.Text = "140"
        If target_flow = 141 Then Label1.Text = "141"
        If target_flow = 142 Then Label1.Text = "142"
        If target_flow = 143 Then Label1.Text = "143"
        If target_flow = 144 Then Label1.Text = "144"
        If target_flow = 145 Then Label1.Text = "145"
        If target_flow = 146 Then Label1.Text = "146"
        If target_flow = 147 Then Label1.Text = "147"
        If target_flow = 148 Then Label1.Text = "148"
        If target_flow = 149 Then Label1.Text = "149"
        If target_flow = 150 Then Label1.Text = "150"
        If target_flow = 151 Then Label1.Text = "151"
        If target_flow = 152 Then Label1.Text = "152"
        If target_flow = 153 Then Label1.Text = "153"
        If target_flow = 154 Then Label1.Text = "154"
        If target_flow = 155 Then Label1.Text = "155"
        If target_flow = 156 Then Label1.Text = "156"
        If target_flow = 157 Then Label1.Text = "157"
        If target_flow = 158 Then Label1.Text = "158"
        If target_flow = 159 Then Label1.Text = "159"
        If target_flow = 160 Then Label1.Text = "160"
        If target_flow = 161 Then Label1.Text = "161"
        If target_flow = 162 Then Label1.Text = "162"
        If target_flow = 163 Then Label1.Text = "163"
        If target_flow = 164 Then Label1.Text = "164"
        If target_flow = 165 Then Label1.Text = "165"
        If target_flow = 166 Then Label1.Text = "166"
        If target_flow = 167 Then Label1.Text = "167"
        If target_flow = 168 Then Label1.Text = "168"
        If target_flow = 169 Then Label1.Text = "169"
        If target_flow = 170 Then Label1.Text = "170"
        If target_flow = 171 Then Label1.Text = "171"
        If target_flow = 172 Then Label1.Text = "172"
        If target_flow = 173 Then Label1.Text = "173"
        If target_flow = 174 Then Label1.Text = "174"
        If target_flow = 175 Then Label1.Text = "175"
        If target_flow = 176 Then Label1.Text = "176"
        If target_flow = 177 Then Label1.Text = "177"
        If target_flow = 178 Then Label1.Text = "178"
        If target_flow = 179 Then Label1.Text = "179"
        If target_flow = 180 Then Label1.Text = "180"
        If target_flow = 181 Then Label1.Text = "181"
        If target_flow = 182 Then Label1.Text = "182"
        If target_flow = 183 Then Label1.Text = "183"
        If target_flow = 184 Then Label1.Text = "184"
        If target_flow = 185 Then Label1.Text = "185"
        If target_flow = 186 Then Label1.Text = "186"
        If target_flow = 187 Then Label1.Text = "187"
        If target_flow = 188 Then Label1.Text = "188"
        If target_flow = 189 Then Label1.Text = "189"
        If target_flow = 190 Then Label1.Text = "190"
        If target_flow = 191 Then Label1.Text = "191"
        If target_flow = 192 Then Label1.Text = "192"
        If target_flow = 193 Then Label1.Text = "193"
        If target_flow = 194 Then Label1.Text = "194"
        If target_flow = 195 Then Label1.Text = "195"
        If target_flow = 196 Then Label1.Text = "196"
        If target_flow = 197 Then Label1.Text = "197"
        If target_flow = 198 Then Label1.Text = "198"
        If target_flow = 199 Then Label1.Text = "199"
        If target_flow = 200 Then Label1.Text = "200"
        If target_flow = 201 Then Label1.Text = "201"
        If target_flow = 202 Then Label1.Text = "202"
        If target_flow = 203 Then Label1.Text = "203"
        If target_flow = 204 Then Label1.Text = "204"
        If target_flow = 205 Then Label1.Text = "205"
        If target_flow = 206 Then Label1.Text = "206"
        If target_flow = 207 Then Label1.Text = "207"
        If target_flow = 208 Then Label1.Text = "208"
        If target_flow = 209 Then Label1.Text = "209"
        If target_flow = 210 Then Label1.Text = "210"
        If target_flow = 211 Then Label1.Text = "211"
        If target_flow = 212 Then Label1.Text = "212"
        If target_flow = 213 Then Label1.Text = "213"
        If target_flow = 214 Then Label1.Text = "214"
        If target_flow = 215 Then Label1.Text = "215"
        If target_flow = 216 Then Label1.Text = "216"
        If target_flow = 217 Then Label1.Text = "217"
        If target_flow = 218 Then Label1.Text = "218"
        If target_flow = 219 Then Label1.Text = "219"
        If target_flow = 220 Then Label1.Text = "220"
        If target_flow = 221 Then Label1.Text = "221"
        If target_flow = 222 Then Label1.Text = "222"
        If target_flow = 223 Then Label1.Text = "223"
        If target_flow = 224 Then Label1.Text = "224"
        If target_flow = 225 Then Label1.Text = "225"
        If target_flow = 226 Then Label1.Text = "226"
        If target_flow = 227 Then Label1.Text = "227"
        If target_flow = 228 Then Label1.Text = "228"
        If target_flow = 229 Then Label1.Text = "229"
        If target_flow = 230 Then Label1.Text = "230"
        If target_flow = 231 Then Label1.Text = "231"
        If target_flow = 232 Then Label1.Text = "232"
        If target_flow = 233 Then Label1.Text = "233"
        If target_flow = 234 Then Label1.Text = "234"
        If target_flow = 235 Then Label1.Text = "235"
        If target_flow = 236 Then Label1.Text = "236"
        If target_flow = 237 Then Label1.Text = "237"
        If target_flow = 238 Then Label1.Text = "238"
        If target_flow = 239 Then Label1.Text = "239"
        If target_flow = 240 Then Label1.Text = "240"
        If target_flow = 241 Then Label1.Text = "241"
        If target_flow = 242 Then Label1.Text = "242"
        If target_flow = 243 Then Label1.Text = "243"
        If target_flow = 244 Then Label1.Text = "244"
        If target_flow = 245 Then Label1.Text = "245"
        If target_flow = 246 Then Label1.Text = "246"
        If target_flow = 247 Then Label1.Text = "247"
        If target_flow = 248 Then Label1.Text = "248"
        If target_flow = 249 Then Label1.Text = "249"
        ' The highest displayable value, 250, is the same ceiling the plus key checks before
        ' incrementing, so the keys cannot move target_flow outside what this method can show.
        If target_flow = 250 Then Label1.Text = "250"

    End Sub

    ''' <summary>
    ''' Minus key. Control.Focus returns True only when the form actually took focus, so a press is
    ''' ignored if focus could not be moved here. The step happens on MouseDown, giving one
    ''' decrement per press. Holding the key does not repeat.
    ''' </summary>
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        If Me.Focus Then
            ' Floors at 0: from 1 a press gives 0, and another press leaves it at 0. show_flow
            ' still runs at the floor, which just rewrites the same text.
            If target_flow > 0 Then target_flow = target_flow - 1
            show_flow()
        End If
    End Sub

    ''' <summary>
    ''' Plus key, with the same focus check and one step per press as the minus key.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If Me.Focus Then
            ' Caps at 250: from 249 a press gives 250 and redraws. At 250 nothing changes and
            ' show_flow is not called, since the label already shows that value.
            If target_flow < 250 Then
                target_flow = target_flow + 1
                show_flow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Forward navigation depends on the shared bioscreen_enabled flag. When it is set the next
    ''' screen is Form29, otherwise Form36. Either way this form is hidden, not closed.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If bioscreen_enabled Then

            Form29.Show()
            Me.Hide()
        Else
            Form36.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Polls the shared alarm_present flag on each tick and shows or hides the PictureBox8
    ''' indicator to match. The icon can lag behind the flag by up to one timer interval, and it
    ''' only changes while Timer1 is running.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Both branches assign Visible explicitly, so the icon follows the flag whether it turns
        ' on or off between ticks.
        If alarm_present Then
            PictureBox8.Visible = True
        Else
            PictureBox8.Visible = False
        End If

    End Sub

    Private Sub Label1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.ParentChanged

    End Sub
End Class
End Namespace
