' Lets the user step an integer setting, held in the shared variable target_flow2, between 0 and
' 250, and shows its current value in Label1. PictureBox1 raises the value and PictureBox2 lowers
' it, one step per press. Each press and each Timer1 tick calls show_flow to refresh the label,
' and the same tick shows or hides an alarm picture from the shared alarm_present flag. The other
' picture boxes and the close button move to another form by showing it and hiding this one.
' Because the form is hidden rather than closed, this instance and its state carry over between
' visits.
Namespace SmartDeviceProject1
Public Class Form28

    ''' <summary>
    ''' Form28_Load puts both buttons into the released state: the down flags start False and the up
    ''' flags start True.
    ''' </summary>
    Private minus_down As Boolean
    Private minus_up As Boolean
    Private plus_down As Boolean
    Private plus_up As Boolean
    ''' <summary>
    ''' These two fields are declared without a type, so they take the default Object type and start
    ''' as Nothing.
    ''' </summary>
    Private minus_down_count
    Private plus_down_count


    ''' <summary>
    ''' Goes back to Form1. Form32.load_values runs first. The shared scroll flag is then cleared
    ''' and screen_time is set to 0, all before Form1 is shown. Hiding instead of closing keeps this
    ''' instance and the current target_flow2 for the next visit.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' This call comes before the shared state is reset and before the form switch, so anything
        ' it sets is already in place when Form1 appears.
        Form32.load_values()
        SmartDeviceProject1.scroll = False
        screen_time = 0
        Form1.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Turns every close request into a move to Form37. Setting e.Cancel to True stops the form
    ''' from closing and being disposed. The same instance can then be shown again later with its
    ''' state intact.
    ''' </summary>
    Private Sub Form28_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Form37 is shown before this form is hidden, so there is always a visible form during the
        ' switch.
        Form37.Show()
        Me.Hide()
        ' Without this line the close would go ahead and the form would be disposed. Later calls
        ' to Show on it would then fail.
        e.Cancel = True


    End Sub

    ''' <summary>
    ''' Load runs when the form is first shown, not on each later Show after a Hide. The title,
    ''' position, initial label text and button flags are therefore set once for each instance.
    ''' After that, Timer1_Tick keeps the label current.
    ''' </summary>
    Private Sub Form28_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title comes from the shared version value rather than from the designer text.
        Me.Text = version

        ' The form is placed at the shared start coordinates, so each screen that uses them opens
        ' at the same spot.
        Me.Left = start_position_x
        Me.Top = start_position_y
        ' This gives Label1 its first text from whatever target_flow2 holds when the form first
        ' loads. Without it, the label would keep its designer text until the first press or timer
        ' tick.
        show_flow()

        minus_down = False
        minus_up = True
        plus_down = False
        plus_up = True


    End Sub

    ''' <summary>
    ''' Moves forward to one of two forms, chosen by the shared bioscreen_enabled flag. When it is
    ''' True, Form29 opens; otherwise Form36 opens. In both branches this form is only hidden, so it
    ''' can be shown again unchanged.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If bioscreen_enabled Then
            Form29.Show()
            Me.Hide()
        Else
            Form36.Show()
            Me.Hide()
        End If


    End Sub

    ''' <summary>
    ''' Switches to Form4 and hides this form without closing it.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Form4.Show()
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Turns target_flow2 into its decimal text for Label1 by testing each whole value from 0 to
    ''' 250 in order. For example, a value of 37 fails the first 37 tests, matches on the 38th and
    ''' sets the text "37". A value below 0, above 250, or between two whole numbers matches no
    ''' branch, so Label1 keeps whatever text it had before. The range it covers must match the
    ''' limits used by the two MouseDown handlers.
    ''' </summary>
    Private Sub show_flow()

        ' 0 is the lowest value the label can show, and it is also the floor that
        ' PictureBox2_MouseDown stops at.
        If target_flow2 = 0 Then

            Label1.Text = "0"
        ElseIf target_flow2 = 1 Then
            Label1.Text = "1"
        ElseIf target_flow2 = 2 Then
            Label1.Text = "2"
        ElseIf target_flow2 = 3 Then
            Label1.Text = "3"
        ElseIf target_flow2 = 4 Then
            Label1.Text = "4"
        ElseIf target_flow2 = 5 Then
            Label1.Text = "5"
        ElseIf target_flow2 = 6 Then
            Label1.Text = "6"
        ElseIf target_flow2 = 7 Then
            Label1.Text = "7"
        ElseIf target_flow2 = 8 Then
            Label1.Text = "8"
        ElseIf target_flow2 = 9 Then
            Label1.Text = "9"
        ElseIf target_flow2 = 10 Then
            Label1.Text = "10"
        ElseIf target_flow2 = 11 Then
            Label1.Text = "11"
        ElseIf target_flow2 = 12 Then
            Label1.Text = "12"
        ElseIf target_flow2 = 13 Then
            Label1.Text = "13"
        ElseIf target_flow2 = 14 Then
            Label1.Text = "14"
        ElseIf target_flow2 = 15 Then
            Label1.Text = "15"
        ElseIf target_flow2 = 16 Then
            Label1.Text = "16"
        ElseIf target_flow2 = 17 Then
            Label1.Text = "17"
        ElseIf target_flow2 = 18 Then
            Label1.Text = "18"
        ElseIf target_flow2 = 19 Then
            Label1.Text = "19"
        ElseIf target_flow2 = 20 Then
            Label1.Text = "20"
        ElseIf target_flow2 = 21 Then
            Label1.Text = "21"
        ElseIf target_flow2 = 22 Then
            Label1.Text = "22"
        ElseIf target_flow2 = 23 Then
            Label1.Text = "23"
        ElseIf target_flow2 = 24 Then
            Label1.Text = "24"
        ElseIf target_flow2 = 25 Then
            Label1.Text = "25"
        ElseIf target_flow2 = 26 Then
            Label1.Text = "26"
        ElseIf target_flow2 = 27 Then
            Label1.Text = "27"
        ElseIf target_flow2 = 28 Then
            Label1.Text = "28"
        ElseIf target_flow2 = 29 Then
            Label1.Text = "29"
        ElseIf target_flow2 = 30 Then
            Label1.Text = "30"
        ElseIf target_flow2 = 31 Then
            Label1.Text = "31"
        ElseIf target_flow2 = 32 Then
            Label1.Text = "32"
        ElseIf target_flow2 = 33 Then
            Label1.Text = "33"
        ElseIf target_flow2 = 34 Then
            Label1.Text = "34"
        ElseIf target_flow2 = 35 Then
            Label1.Text = "35"
        ElseIf target_flow2 = 36 Then
            Label1.Text = "36"
        ElseIf target_flow2 = 37 Then
            Label1.Text = "37"
        ElseIf target_flow2 = 38 Then
            Label1.Text = "38"
        ElseIf target_flow2 = 39 Then
            Label1.Text = "39"
        ElseIf target_flow2 = 40 Then
            Label1.Text = "40"
        ElseIf target_flow2 = 41 Then
            Label1.Text = "41"
        ElseIf target_flow2 = 42 Then
            Label1.Text = "42"
        ElseIf target_flow2 = 43 Then
            Label1.Text = "43"
        ElseIf target_flow2 = 44 Then
            Label1.Text = "44"
        ElseIf target_flow2 = 45 Then
            Label1.Text = "45"
        ElseIf target_flow2 = 46 Then
            Label1.Text = "46"
        ElseIf target_flow2 = 47 Then
            Label1.Text = "47"
        ElseIf target_flow2 = 48 Then
            Label1.Text = "48"
        ElseIf target_flow2 = 49 Then
            Label1.Text = "49"
        ElseIf target_flow2 = 50 Then
            Label1.Text = "50"
        ElseIf target_flow2 = 51 Then
            Label1.Text = "51"
        ElseIf target_flow2 = 52 Then
            Label1.Text = "52"
        ElseIf target_flow2 = 53 Then
            Label1.Text = "53"
        ElseIf target_flow2 = 54 Then
            Label1.Text = "54"
        ElseIf target_flow2 = 55 Then
            Label1.Text = "55"
        ElseIf target_flow2 = 56 Then
            Label1.Text = "56"
        ElseIf target_flow2 = 57 Then
            Label1.Text = "57"
        ElseIf target_flow2 = 58 Then
            Label1.Text = "58"
        ElseIf target_flow2 = 59 Then
            Label1.Text = "59"
        ElseIf target_flow2 = 60 Then
            Label1.Text = "60"
        ElseIf target_flow2 = 61 Then
            Label1.Text = "61"
        ElseIf target_flow2 = 62 Then
            Label1.Text = "62"
        ElseIf target_flow2 = 63 Then
            Label1.Text = "63"
        ElseIf target_flow2 = 64 Then
            Label1.Text = "64"
        ElseIf target_flow2 = 65 Then
            Label1.Text = "65"
        ElseIf target_flow2 = 66 Then
            Label1.Text = "66"
        ElseIf target_flow2 = 67 Then
            Label1.Text = "67"
        ElseIf target_flow2 = 68 Then
            Label1.Text = "68"
        ElseIf target_flow2 = 69 Then
            Label1.Text = "69"
        ElseIf target_flow2 = 70 Then
            Label1.Text = "70"
        ElseIf target_flow2 = 71 Then
            Label1.Text = "71"
        ElseIf target_flow2 = 72 Then
            Label1.Text = "72"
        ElseIf target_flow2 = 73 Then
            Label1.Text = "73"
        ElseIf target_flow2 = 74 Then
            Label1.Text = "74"
        ElseIf target_flow2 = 75 Then
            Label1.Text = "75"
        ElseIf target_flow2 = 76 Then
            Label1.Text = "76"
        ElseIf target_flow2 = 77 Then
            Label1.Text = "77"
        ElseIf target_flow2 = 78 Then
            Label1.Text = "78"
        ElseIf target_flow2 = 79 Then
            Label1.Text = "79"
        ElseIf target_flow2 = 80 Then
            Label1.Text = "80"
        ElseIf target_flow2 = 81 Then
            Label1.Text = "81"
        ElseIf target_flow2 = 82 Then
            Label1.Text = "82"
        ElseIf target_flow2 = 83 Then
            Label1.Text = "83"
        ElseIf target_flow2 = 84 Then
            Label1.Text = "84"
        ElseIf target_flow2 = 85 Then
            Label1.Text = "85"
        ElseIf target_flow2 = 86 Then
            Label1.Text = "86"
        ElseIf target_flow2 = 87 Then
            Label1.Text = "87"
        ElseIf target_flow2 = 88 Then
            Label1.Text = "88"
        ElseIf target_flow2 = 89 Then
            Label1.Text = "89"
        ElseIf target_flow2 = 90 Then
            Label1.Text = "90"
        ElseIf target_flow2 = 91 Then
            Label1.Text = "91"
        ElseIf target_flow2 = 92 Then
            Label1.Text = "92"
        ElseIf target_flow2 = 93 Then
            Label1.Text = "93"
        ElseIf target_flow2 = 94 Then
            Label1.Text = "94"
        ElseIf target_flow2 = 95 Then
            Label1.Text = "95"
        ElseIf target_flow2 = 96 Then
            Label1.Text = "96"
        ElseIf target_flow2 = 97 Then
            Label1.Text = "97"
        ElseIf target_flow2 = 98 Then
            Label1.Text = "98"
        ElseIf target_flow2 = 99 Then
            Label1.Text = "99"
        ElseIf target_flow2 = 100 Then
            ' Past 100 the chain follows the same pattern: each branch compares against one number
            ' and writes that number's digits.
            Label1.Text = "100"



        ElseIf target_flow2 = 101 Then
            Label1.Text = "101"
        ElseIf target_flow2 = 102 Then
            Label1.Text = "102"
        ElseIf target_flow2 = 103 Then
            Label1.Text = "103"
        ElseIf target_flow2 = 104 Then
            Label1.Text = "104"
        ElseIf target_flow2 = 105 Then
            Label1.Text = "105"
        ElseIf target_flow2 = 106 Then
            Label1.Text = "106"
        ElseIf target_flow2 = 107 Then
            Label1.Text = "107"
        ElseIf target_flow2 = 108 Then
            Label1.Text = "108"
        ElseIf target_flow2 = 109 Then
            Label1.Text = "109"
        ElseIf target_flow2 = 110 Then
            Label1.Text = "110"
        ElseIf target_flow2 = 111 Then
            Label1.Text = "111"
        ElseIf target_flow2 = 112 Then
            Label1.Text = "112"
        ElseIf target_flow2 = 113 Then
            Label1.Text = "113"
        ElseIf target_flow2 = 114 Then
            Label1.Text = "114"
        ElseIf target_flow2 = 115 Then
            Label1.Text = "115"
        ElseIf target_flow2 = 116 Then
            Label1.Text = "116"
        ElseIf target_flow2 = 117 Then
            Label1.Text = "117"
        ElseIf target_flow2 = 118 Then
            Label1.Text = "118"
        ElseIf target_flow2 = 119 Then
            Label1.Text = "119"
        ElseIf target_flow2 = 120 Then
            Label1.Text = "120"
        ElseIf target_flow2 = 121 Then
            Label1.Text = "121"
        ElseIf target_flow2 = 122 Then
            Label1.Text = "122"
        ElseIf target_flow2 = 123 Then
            Label1.Text = "123"
        ElseIf target_flow2 = 124 Then
            Label1.Text = "124"
        ElseIf target_flow2 = 125 Then
            Label1.Text = "125"
        ElseIf target_flow2 = 126 Then
            Label1.Text = "126"
        ElseIf target_flow2 = 127 Then
            Label1.Text = "127"
        ElseIf target_flow2 = 128 Then
            Label1.Text = "128"
        ElseIf target_flow2 = 129 Then
            Label1.Text = "129"
        ElseIf target_flow2 = 130 Then
            Label1.Text = "130"
        ElseIf target_flow2 = 131 Then
            Label1.Text = "131"
        ElseIf target_flow2 = 132 Then
            Label1.Text = "132"
        ElseIf target_flow2 = 133 Then
            Label1.Text = "133"
        ElseIf target_flow2 = 134 Then
            Label1.Text = "134"
        ElseIf target_flow2 = 135 Then
            Label1.Text = "135"
        ElseIf target_flow2 = 136 Then
            Label1.Text = "136"
        ElseIf target_flow2 = 137 Then
            Label1.Text = "137"
        ElseIf target_flow2 = 138 Then
            Label1.Text = "138"
        ElseIf target_flow2 = 139 Then
            Label1.Text = "139"
        ElseIf target_flow2 = 140 Then
            Label1.Text = "140"
        ElseIf target_flow2 = 141 Then
            Label1.Text = "141"
        ElseIf target_flow2 = 142 Then
            Label1.Text = "142"
        ElseIf target_flow2 = 143 Then
            Label1.Text = "143"
        ElseIf target_flow2 = 144 Then
            Label1.Text = "144"
        ElseIf target_flow2 = 145 Then
            Label1.Text = "145"
        ElseIf target_flow2 = 146 Then
            Label1.Text = "146"
        ElseIf target_flow2 = 147 Then
            Label1.Text = "147"
        ElseIf target_flow2 = 148 Then
            Label1.Text = "148"
        ElseIf target_flow2 = 149 Then
            Label1.Text = "149"
        ElseIf target_flow2 = 150 Then
            Label1.Text = "150"
        ElseIf target_flow2 = 151 Then
            Label1.Text = "151"
        ElseIf target_flow2 = 152 Then
            Label1.Text = "152"
        ElseIf target_flow2 = 153 Then
            Label1.Text = "153"
        ElseIf target_flow2 = 154 Then
            Label1.Text = "154"
        ElseIf target_flow2 = 155 Then
            Label1.Text = "155"
        ElseIf target_flow2 = 156 Then
            Label1.Text = "156"
        ElseIf target_flow2 = 157 Then
            Label1.Text = "157"
        ElseIf target_flow2 = 158 Then
            Label1.Text = "158"
        ElseIf target_flow2 = 159 Then
            Label1.Text = "159"
        ElseIf target_flow2 = 160 Then
            Label1.Text = "160"
        ElseIf target_flow2 = 161 Then
            Label1.Text = "161"
        ElseIf target_flow2 = 162 Then
            Label1.Text = "162"
        ElseIf target_flow2 = 163 Then
            Label1.Text = "163"
        ElseIf target_flow2 = 164 Then
            Label1.Text = "164"
        ElseIf target_flow2 = 165 Then
            Label1.Text = "165"
        ElseIf target_flow2 = 166 Then
            Label1.Text = "166"
        ElseIf target_flow2 = 167 Then
            Label1.Text = "167"
        ElseIf target_flow2 = 168 Then
            Label1.Text = "168"
        ElseIf target_flow2 = 169 Then
            Label1.Text = "169"
        ElseIf target_flow2 = 170 Then
            Label1.Text = "170"
        ElseIf target_flow2 = 171 Then
            Label1.Text = "171"
        ElseIf target_flow2 = 172 Then
            Label1.Text = "172"
        ElseIf target_flow2 = 173 Then
            Label1.Text = "173"
        ElseIf target_flow2 = 174 Then
            Label1.Text = "174"
        ElseIf target_flow2 = 175 Then
            Label1.Text = "175"
        ElseIf target_flow2 = 176 Then
            Label1.Text = "176"
        ElseIf target_flow2 = 177 Then
            Label1.Text = "177"
        ElseIf target_flow2 = 178 Then
            Label1.Text = "178"
        ElseIf target_flow2 = 179 Then
            Label1.Text = "179"
        ElseIf target_flow2 = 180 Then
            Label1.Text = "180"
        ElseIf target_flow2 = 181 Then
            Label1.Text = "181"
        ElseIf target_flow2 = 182 Then
            Label1.Text = "182"
        ElseIf target_flow2 = 183 Then
            Label1.Text = "183"
        ElseIf target_flow2 = 184 Then
            Label1.Text = "184"
        ElseIf target_flow2 = 185 Then
            Label1.Text = "185"
        ElseIf target_flow2 = 186 Then
            Label1.Text = "186"
        ElseIf target_flow2 = 187 Then
            Label1.Text = "187"
        ElseIf target_flow2 = 188 Then
            Label1.Text = "188"
        ElseIf target_flow2 = 189 Then
            Label1.Text = "189"
        ElseIf target_flow2 = 190 Then
            Label1.Text = "190"
        ElseIf target_flow2 = 191 Then
            Label1.Text = "191"
        ElseIf target_flow2 = 192 Then
            Label1.Text = "192"
        ElseIf target_flow2 = 193 Then
            Label1.Text = "193"
        ElseIf target_flow2 = 194 Then
            Label1.Text = "194"
        ElseIf target_flow2 = 195 Then
            Label1.Text = "195"
        ElseIf target_flow2 = 196 Then
            Label1.Text = "196"
        ElseIf target_flow2 = 197 Then
            Label1.Text = "197"
        ElseIf target_flow2 = 198 Then
            Label1.Text = "198"
        ElseIf target_flow2 = 199 Then
            Label1.Text = "199"
        ElseIf target_flow2 = 200 Then
            ' At 200 the label text grows no longer, since the largest value, 250, also has three
            ' digits.
            Label1.Text = "200"


        ElseIf target_flow2 = 201 Then
            Label1.Text = "201"
        ElseIf target_flow2 = 202 Then
            Label1.Text = "202"
        ElseIf target_flow2 = 203 Then
            Label1.Text = "203"
        ElseIf target_flow2 = 204 Then
            Label1.Text = "204"
        ElseIf target_flow2 = 205 Then
            Label1.Text = "205"
        ElseIf target_flow2 = 206 Then
            Label1.Text = "206"
        ElseIf target_flow2 = 207 Then
            Label1.Text = "207"
        ElseIf target_flow2 = 208 Then
            Label1.Text = "208"
        ElseIf target_flow2 = 209 Then
            Label1.Text = "209"
        ElseIf target_flow2 = 210 Then
            Label1.Text = "210"
        ElseIf target_flow2 = 211 Then
            Label1.Text = "211"
        ElseIf target_flow2 = 212 Then
            Label1.Text = "212"
        ElseIf target_flow2 = 213 Then
            Label1.Text = "213"
        ElseIf target_flow2 = 214 Then
            Label1.Text = "214"
        ElseIf target_flow2 = 215 Then
            Label1.Text = "215"
        ElseIf target_flow2 = 216 Then
            Label1.Text = "216"
        ElseIf target_flow2 = 217 Then
            Label1.Text = "217"
        ElseIf target_flow2 = 218 Then
            Label1.Text = "218"
        ElseIf target_flow2 = 219 Then
            Label1.Text = "219"
        ElseIf target_flow2 = 220 Then
            Label1.Text = "220"
        ElseIf target_flow2 = 221 Then
            Label1.Text = "221"
        ElseIf target_flow2 = 222 Then
            Label1.Text = "222"
        ElseIf target_flow2 = 223 Then
            Label1.Text = "223"
        ElseIf target_flow2 = 224 Then
            Label1.Text = "224"
        ElseIf target_flow2 = 225 Then
            Label1.Text = "225"
        ElseIf target_flow2 = 226 Then
            Label1.Text = "226"
        ElseIf target_flow2 = 227 Then
            Label1.Text = "227"
        ElseIf target_flow2 = 228 Then
            Label1.Text = "228"
        ElseIf target_flow2 = 229 Then
            Label1.Text = "229"
        ElseIf target_flow2 = 230 Then
            Label1.Text = "230"
        ElseIf target_flow2 = 231 Then
            Label1.Text = "231"
        ElseIf target_flow2 = 232 Then
            Label1.Text = "232"
        ElseIf target_flow2 = 233 Then
            Label1.Text = "233"
        ElseIf target_flow2 = 234 Then
            Label1.Text = "234"
        ElseIf target_flow2 = 235 Then
            Label1.Text = "235"
        ElseIf target_flow2 = 236 Then
            Label1.Text = "236"
        ElseIf target_flow2 = 237 Then
            Label1.Text = "237"
        ElseIf target_flow2 = 238 Then
            Label1.Text = "238"
        ElseIf target_flow2 = 239 Then
            Label1.Text = "239"
        ElseIf target_flow2 = 240 Then
            Label1.Text = "240"
        ElseIf target_flow2 = 241 Then
            Label1.Text = "241"
        ElseIf target_flow2 = 242 Then
            Label1.Text = "242"
        ElseIf target_flow2 = 243 Then
            Label1.Text = "243"
        ElseIf target_flow2 = 244 Then
            Label1.Text = "244"
        ElseIf target_flow2 = 245 Then
            Label1.Text = "245"
        ElseIf target_flow2 = 246 Then
            Label1.Text = "246"
        ElseIf target_flow2 = 247 Then
            Label1.Text = "247"
        ElseIf target_flow2 = 248 Then
            Label1.Text = "248"
        ElseIf target_flow2 = 249 Then
            Label1.Text = "249"
        ElseIf target_flow2 = 250 Then
            ' 250 is the last branch and the same cap used in PictureBox1_MouseDown. If either
            ' limit changes, the other must change with it, or values past the last branch will
            ' leave the label showing a stale number.
            Label1.Text = "250"
        End If


    End Sub

    ''' <summary>
    ''' Lowers the setting by one when PictureBox2 is pressed. The handler acts on MouseDown, so
    ''' each press gives exactly one step; holding the button down does not repeat. Me.Focus tries
    ''' to give this form input focus and returns whether it succeeded, so the step happens only
    ''' when the form can take focus.
    ''' </summary>
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown

        If Me.Focus Then
            ' This keeps the value from going below 0. For example, at 1 a press gives 0, and a
            ' further press leaves it at 0.
            If target_flow2 > 0 Then
                target_flow2 = target_flow2 - 1
            End If
            ' The label is redrawn even when the floor stopped the step, so it always matches
            ' target_flow2 after a press.
            show_flow()
        End If
    End Sub

    ''' <summary>
    ''' Raises the setting by one when PictureBox1 is pressed. It mirrors PictureBox2_MouseDown: one
    ''' step per MouseDown, and only when Me.Focus reports that the form took focus.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown

        If Me.Focus Then
            ' This keeps the value from going above 250, the last number show_flow can display.
            ' For example, 249 becomes 250, and a further press leaves it at 250 with the label
            ' still reading "250".
            If target_flow2 < 250 Then
                target_flow2 = target_flow2 + 1
            End If
            ' Calling show_flow straight away shows the new value without waiting for the next
            ' Timer1 tick.
            show_flow()
        End If
    End Sub


    ''' <summary>
    ''' On each tick, the current state of the shared alarm_present flag sets whether PictureBox8 is
    ''' visible, and Label1 is redrawn. Any change to either shared value made by other code while
    ''' this form is open shows up within one tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If alarm_present Then
            ' The alarm picture is shown while alarm_present is True. It is hidden again on the
            ' first tick after the flag turns False.
            PictureBox8.Visible = True
        Else
            PictureBox8.Visible = False
        End If
        ' This redraw is the only thing here that picks up changes to target_flow2 made outside
        ' the two button handlers. It matters most after the form is shown again, since
        ' Form28_Load does not run a second time.
        show_flow()

    End Sub

End Class
End Namespace
