''' <summary>
''' Drives a lookup library from test buttons: most handlers check their input boxes, write search
''' values with VBOntSet_str_in (string slots 0 to 5) and VBOntSet_integer (numbered slots such as
''' 900, 901, 903 and 904), run one function number through VBOntExecFunc and treat its return as a
''' row count, 0 for none and negative for an error code. Rows are then read with
''' VBOntGetResult(function, field, row, sub-row, buffer) into a 128-space string. The three
''' Get...By... helpers reuse slot 0 and run their own function, so handlers read each row's code
''' before calling them. ComboBox1's KeyUp handler keeps Static state between key presses.
''' </summary>
Public Class Form1
    Private Sub ButtonF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF1.Click
        Dim strarray1(5) As String    '文字列を受けるための配列を6個確保
        Dim strarray2(5) As String    '文字列を受けるための配列を6個確保
        Dim i As Integer
        Dim strresult As String
        ' strresult starts as 128 spaces, the buffer every VBOntGetResult call in this form is
        ' given; a branch that reads nothing leaves it as spaces.
        strresult = Space(128)

        ' An empty code only shows a usage hint in TextBox2 and stops before any library call; the
        ' other output boxes keep their previous contents because ClearText has not run yet.
        If TextBox1.Text = "" Then
            TextBox2.Text = "F1 症状所見管理コード(例:SYMCD013)から症状所見レコードを検索します"
            Exit Sub
        Else
            ' ClearText blanks TextBox2 as well, so the status line has to be written after it, as
            ' the next line does.
            ClearText()
            TextBox2.Text = "F1 GetSyokenRecord のテストを実行します"
        End If


        ' The code goes into string slot 0 and function 11 runs; the second argument is 0 here,
        ' while GetSymnameBySymcd runs the same function with 10.
        VBOntSet_str_in(TextBox1.Text, 0)
        i = VBOntExecFunc(11, 0)

        ' The return is read as a count: 0 means not found, a negative value is an error code
        ' shown in TextBox4 and explained by DispErrorMsg, and anything above 0 means row 0 can be
        ' read.
        If i = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」が見つかりません"
        ElseIf i < 0 Then
            TextBox4.Text = "エラーです = " & i
            DispErrorMsg(i)
        Else
            ' Only row 0 is read. Field 1 goes to TextBox4 and field 6 to TextBox6; field 6 is
            ' also what GetSymnameBySymcd returns as the name for a code.
            VBOntGetResult(11, 1, 0, 0, strresult)
            TextBox4.Text = strresult
            VBOntGetResult(11, 6, 0, 0, strresult)
            TextBox6.Text = strresult
        End If

    End Sub

    ''' <summary>
    ''' F2 searches symptom codes by name.
    ''' </summary>
    Private Sub ButtonF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF2.Click
        Dim keyindex As Integer
        Dim i As Integer
        Dim gcount As Integer
        Dim strresult As String

        Dim iques As Integer

        ' Only the name is required up front; the method combo and the match-grade box are checked
        ' below, after the output boxes have already been cleared.
        If TextBoxSYMNAME.Text = "" Then
            TextBox2.Text = "F2 症状所見用語(例:顔色が青い)から症状所見管理コード(グレード別複数)を検索"
            Exit Sub
        End If

        strresult = Space(128)

        ClearText()
        ' The combo index picks one of four function numbers, 20 to 23; for example index 2
        ' selects 22. No selection (index -1) falls to the Else and stops with a prompt, after
        ' ClearText has already blanked the outputs.
        If ComboBoxCmpWay.SelectedIndex = 0 Then
            TextBox2.Text = "F2 GetSymcdBySymname のテストを実行します"
            iques = 20
        ElseIf ComboBoxCmpWay.SelectedIndex = 1 Then
            TextBox2.Text = "F2 GetSymcdBySymnameGrd のテストを実行します"
            iques = 21
        ElseIf ComboBoxCmpWay.SelectedIndex = 2 Then
            TextBox2.Text = "F2 GetSymcdBySymnamePart のテストを実行します"
            iques = 22
        ElseIf ComboBoxCmpWay.SelectedIndex = 3 Then
            TextBox2.Text = "F2 GetSymcdBySymnameLevenshtein のテストを実行します"
            iques = 23
        Else
            MsgBox("検索方法を指定してください")
            Exit Sub
        End If

        ' The name is written to slot 0 before the grade is validated, so a rejected grade leaves
        ' slot 0 holding this name with no function run.
        VBOntSet_str_in(TextBoxSYMNAME.Text, 0)
        ' Or evaluates both sides, and an empty string also fails TryParse, so blank, non-numeric
        ' and out-of-Int32 text such as "abc" or "3.5" are all rejected. gcount receives the
        ' parsed grade here but is reused per row below.
        If TextBoxCmpGrd.Text = "" Or Int32.TryParse(TextBoxCmpGrd.Text, gcount) = False Then  '数値以外を受け入れない
            MsgBox("一致度の指定が無いか値が無効です、半角数値で指定してください")
            Exit Sub
        Else
            ' The grade is parsed again for integer slot 901; TryParse has just accepted the same
            ' text with the same defaults, so Parse does not throw here.
            VBOntSet_integer(901, Int32.Parse(TextBoxCmpGrd.Text))
            keyindex = VBOntExecFunc(iques, 10)
        End If

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxSYMNAME.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            ' Each row is read through three neighbouring fields: 22 returns the grade as the
            ' function's return value rather than in the buffer, 20 gives the code and 21 the
            ' matched name. The same base, base+1, base+2 layout appears in F13 (60-62), F15
            ' (80-82) and F17 (100-102).
            For i = 0 To keyindex - 1
                gcount = VBOntGetResult(iques, 22, i, 0, strresult)
                ' The count shown includes the current row: with keyindex 3 the boxes read 3, 2,
                ' 1. The box appears before this row's fields are written, so it is shown over the
                ' previous row's values.
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                TextBox4.Text = "GRD = " & gcount
                VBOntGetResult(iques, 20, i, 0, strresult)
                TextBox6.Text = "SYMCD=" & strresult
                VBOntGetResult(iques, 21, i, 0, strresult)
                TextBox8.Text = "OBJNAME=" & strresult
            Next
        End If
    End Sub

    Private Sub ButtonF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF3.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim syclass As Integer

        If TextBoxANAHQ.Text = "" Then
            TextBox2.Text = "F3 ANAHQとSYMCLASが一致するANACDを持つSYMCDを検索"
            Exit Sub
        End If

        ' Combo index 0, 1 or 2 becomes value 1, 2 or 3 in integer slot 903; any other index stops
        ' before ClearText, so earlier output stays visible.
        If ComboBoxSYMCLAS.SelectedIndex = 0 Then       '自覚
            VBOntSet_integer(903, 1)
        ElseIf ComboBoxSYMCLAS.SelectedIndex = 1 Then   '他覚
            VBOntSet_integer(903, 2)
        ElseIf ComboBoxSYMCLAS.SelectedIndex = 2 Then   '両方
            VBOntSet_integer(903, 3)
        Else
            MsgBox("自覚／他覚を指定してください")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F3 GetSymcdByAnahqSymclass のテストを実行します"
        ' Slot 0 gets the ANAHQ text after slot 903 has been set, and function 30 is run with
        ' both.
        VBOntSet_str_in(TextBoxANAHQ.Text, 0)
        iques = 30
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxANAHQ.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            ' Unlike most handlers, this error branch shows only the code and does not call
            ' DispErrorMsg.
            TextBox4.Text = "データベースのエラーです、エラーコード = " & keyindex
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                ' Field 0 of row i holds the SYMCD. It is read first because GetSymnameBySymcd
                ' then overwrites slot 0 and runs function 11, while the next pass still reads row
                ' i+1 of function 30.
                syclass = VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "症状所見管理コード = " & strresult
                TextBox6.Text = GetSymnameBySymcd(strresult)
                ' Here the count excludes the current row: with keyindex 3 the boxes read 2, 1, 0,
                ' and each appears after the row is already on screen.
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF4.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        If TextBoxDISEXCD.Text = "" Then
            TextBox2.Text = "F4 病名交換用コードを指定して、病名症状所見関連レコード(複数)を検索します"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F4 GetRdissymRecord のテストを実行します"
        VBOntSet_str_in(TextBoxDISEXCD.Text, 0)
        iques = 40
        ' Function 40 takes the DISEXCD in slot 0; each returned row carries six fields, numbered
        ' 31 to 36.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxDISEXCD.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "データベースのエラーです、エラーコード = " & keyindex
        Else
            ' Each row overwrites the three boxes, with two fields joined per box: 31 and 32 in
            ' TextBox4, 33 and 34 in TextBox6, 35 and 36 in TextBox8. The count in the message box
            ' includes the current row, as in F2.
            For i = 0 To keyindex - 1
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                VBOntGetResult(iques, 31, i, 0, strresult)
                TextBox4.Text = "DISEXCD= " & strresult
                VBOntGetResult(iques, 32, i, 0, strresult)
                TextBox4.Text = TextBox4.Text & ",  DISNAME= " & strresult
                VBOntGetResult(iques, 33, i, 0, strresult)
                TextBox6.Text = "SYMCD=" & strresult
                VBOntGetResult(iques, 34, i, 0, strresult)
                TextBox6.Text = TextBox6.Text & ",  SYMNAME= " & strresult
                VBOntGetResult(iques, 35, i, 0, strresult)
                TextBox8.Text = "ATRCD=" & strresult
                VBOntGetResult(iques, 36, i, 0, strresult)
                TextBox8.Text = TextBox8.Text & ",  ATRNAME=" & strresult
            Next
        End If
    End Sub

    Private Sub ButtonF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF5.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        If TextBox1.Text = "" Then
            TextBox2.Text = "F5 症状所見管理コードから病名交換用コード(複数)を検索します"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F5 GetDisexcdBySymcd のテストを実行します"
        VBOntSet_str_in(TextBox1.Text, 0)
        iques = 50
        ' Function 50 takes the SYMCD in slot 0 and returns DISEXCD rows, one code in field 0 of
        ' each.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "データベースのエラーです、エラーコード = " & keyindex
        Else
            For i = 0 To keyindex - 1
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                ' The code is shown before GetDisnameByDisexcd runs function 180; if that lookup
                ' finds nothing, its own message replaces this TextBox4 text and TextBox6 receives
                ' 128 spaces.
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "DISEXCD= " & strresult
                TextBox6.Text = GetDisnameByDisexcd(strresult)
            Next
        End If
    End Sub

    Private Sub ButtonF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF6.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        If TextBox1.Text = "" Then
            TextBox2.Text = "F6 症状所見管理コード(複数)から病名交換用コード(全一致,複数)を検索します"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F6 GetDisexcdBySymcdN のテストを実行します"

        ' Six codes go into string slots 0 to 5 in order; only TextBox1 is checked, so blank boxes
        ' are passed as empty strings. TextBoxSENSCD supplies the sixth code here, while F8 reads
        ' the same box as an integer.
        VBOntSet_str_in(TextBox1.Text, 0)
        VBOntSet_str_in(TextBox3.Text, 1)
        VBOntSet_str_in(TextBox5.Text, 2)
        VBOntSet_str_in(TextBox7.Text, 3)
        VBOntSet_str_in(TextBox9.Text, 4)
        VBOntSet_str_in(TextBoxSENSCD.Text, 5)
        iques = 60
        ' Function 60 returns DISEXCD rows, each shown the same way as in F5.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "データベースのエラーです、エラーコード = " & keyindex
        Else
            For i = 0 To keyindex - 1
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "DISEXCD= " & strresult
                TextBox6.Text = GetDisnameByDisexcd(strresult)
            Next
        End If

    End Sub

    Private Sub ButtonF7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF7.Click
        Dim i As Integer
        Dim j As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim gcount As Integer


        If TextBox1.Text = "" Then
            TextBox2.Text = "F7 症状所見管理コード(複数)から病名交換用コード(部分,複数)を検索します"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F7 GetDisexcdBySymcdNPart のテストを実行します"

        ' Slots 0 to 5 are filled exactly as in F6, but function 70 is run instead of 60.
        VBOntSet_str_in(TextBox1.Text, 0)
        VBOntSet_str_in(TextBox3.Text, 1)
        VBOntSet_str_in(TextBox5.Text, 2)
        VBOntSet_str_in(TextBox7.Text, 3)
        VBOntSet_str_in(TextBox9.Text, 4)
        VBOntSet_str_in(TextBoxSENSCD.Text, 5)
        iques = 70
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "データベースのエラーです、エラーコード = " & keyindex
        Else
            For i = 0 To keyindex - 1
                ' Field 52 returns, as the function's value, how many codes this row matched; it
                ' is read first so the inner loop below has its bound.
                gcount = VBOntGetResult(iques, 52, i, 0, strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                VBOntGetResult(iques, 50, i, 0, strresult)
                TextBox4.Text = "DISEXCD= " & strresult & ",  match=" & gcount
                TextBox6.Text = GetDisnameByDisexcd(strresult)
                TextBox8.Text = ""
                ' Sub-row j picks the j-th matched code from field 51 of row i. With gcount 2 the
                ' loop runs j = 0 and 1 and TextBox8 ends with two codes, each followed by ", ";
                ' with gcount 0 TextBox8 stays empty after the reset above.
                For j = 0 To gcount - 1
                    VBOntGetResult(iques, 51, i, j, strresult)
                    TextBox8.Text = TextBox8.Text & strresult & ", "
                Next
            Next
        End If

    End Sub

    Private Sub ButtonF8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF8.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBox1.Text = "" Then
            TextBox2.Text = "F8 症状所見管理コードから病名交換用コード(指定の可能性以上の物を複数)を検索します"
            Exit Sub
        End If

        ' Any text Int32.TryParse accepts passes, for example -1 or 99; the 0 to 5 range quoted in
        ' the message is not checked in this form.
        If TextBoxSENSCD.Text = "" Or Int32.TryParse(TextBoxSENSCD.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("頻度区分コードを0～5で指定してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F8 GetDisexcdBySymcdHigh のテストを実行します"

        VBOntSet_str_in(TextBox1.Text, 0)
        ' The integer goes to slot 904, which no other handler writes; the SYMCD has just gone to
        ' slot 0, and function 80 runs with both.
        VBOntSet_integer(904, Int32.Parse(TextBoxSENSCD.Text))
        iques = 80
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "データベースのエラーです、エラーコード = " & keyindex
        Else
            For i = 0 To keyindex - 1
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "DISEXCD= " & strresult
                TextBox6.Text = GetDisnameByDisexcd(strresult)
            Next
        End If

    End Sub


    Private Sub ButtonF91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF91.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBox1.Text = "" Then
            TextBox2.Text = "F9-1 症状所見テーブルから親を検索"
            Exit Sub
        End If

        ' TextBoxBunruiNo is shared by all nine parent, sibling and child handlers; it only has to
        ' parse as an Int32, and the 1 to 10 range in the message is not checked here.
        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F9-1 GetUpperBySymcd のテストを実行します"
        ' The level goes to integer slot 900 before the code goes to slot 0. GetSymnameBySymcd
        ' later rewrites slot 0 but not slot 900.
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBox1.Text, 0)
        iques = 91
        ' Function 91 is keyed by a SYMCD; F9-2 and F9-3 use 92 and 93, the last digit matching
        ' the key: 1 for SYMCD, 2 for ANACD, 3 for DISEXCD. The sibling (101-103) and child
        ' (111-113) handlers follow the same digit rule.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」の親が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                ' Field 0 of each row is a SYMCD, read before GetSymnameBySymcd replaces slot 0
                ' with it.
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の親 = " & strresult
                TextBox6.Text = GetSymnameBySymcd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF92.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBoxANACD.Text = "" Then
            TextBox2.Text = "F9-2 人体部位テーブル から親を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F9-2 GetUpperByAnacd のテストを実行します"
        ' Same order as F9-1: slot 900 from TextBoxBunruiNo, then TextBoxANACD in slot 0 for
        ' function 92.
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBoxANACD.Text, 0)
        iques = 92
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxANACD.Text & "」の親が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の親 = " & strresult
                ' These codes are ANACDs, so the name comes from GetAnanameByAnacd, which runs
                ' function 140 and reads field 75, the same field F14 shows as the name.
                TextBox6.Text = GetAnanameByAnacd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If

    End Sub

    Private Sub ButtonF93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF93.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBoxDISEXCD.Text = "" Then
            TextBox2.Text = "F9-3 病名階層化テーブルから親を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F9-3 GetUpperByDisexcd のテストを実行します"
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        ' The DISEXCD in slot 0 and the level in slot 900 are the inputs to function 93.
        VBOntSet_str_in(TextBoxDISEXCD.Text, 0)
        iques = 93
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxDISEXCD.Text & "」の親が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の親 = " & strresult
                ' GetDisnameByDisexcd runs function 180 and returns field 111, the field F18 shows
                ' as the disease name; on a miss it leaves TextBox6 filled with spaces and writes
                ' its own message to TextBox4.
                TextBox6.Text = GetDisnameByDisexcd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF101.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBox1.Text = "" Then
            TextBox2.Text = "F10-1 症状所見テーブルから兄弟を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F10-1 GetBrothersBySymcd のテストを実行します"
        ' Sibling lookups mirror the parent ones with function numbers 101 to 103; only the
        ' wording of the messages changes.
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBox1.Text, 0)
        iques = 101
        keyindex = VBOntExecFunc(iques, 10)

        ' Zero rows shows a no-siblings message; a negative return is shown and also passed to
        ' DispErrorMsg.
        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」の兄弟が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の兄弟 = " & strresult
                TextBox6.Text = GetSymnameBySymcd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If

    End Sub

    Private Sub ButtonF102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF102.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBoxANACD.Text = "" Then
            TextBox2.Text = "F10-2 人体部位テーブルから兄弟を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F10-2 GetBrothersByAnacd のテストを実行します"
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBoxANACD.Text, 0)
        iques = 102
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxANACD.Text & "」の兄弟が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の兄弟 = " & strresult
                ' Each sibling ANACD is named through function 140, which replaces slot 0; the
                ' next pass reads row i+1 of function 102 without writing slot 0 again.
                TextBox6.Text = GetAnanameByAnacd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF103.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBoxDISEXCD.Text = "" Then
            TextBox2.Text = "F10-3 病名階層化テーブルから兄弟を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F10-3 GetBrothersByDisexcd のテストを実行します"
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBoxDISEXCD.Text, 0)
        iques = 103
        ' Function 103 runs on the DISEXCD in slot 0 with the level in slot 900.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxDISEXCD.Text & "」の兄弟が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の兄弟 = " & strresult
                TextBox6.Text = GetDisnameByDisexcd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF111.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBox1.Text = "" Then
            TextBox2.Text = "F11-1 症状所見テーブルから子供を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F11-1 GetLowersBySymcd のテストを実行します"
        ' Child lookups use functions 111 to 113 with the same slot 900 and slot 0 layout as the
        ' parent and sibling handlers.
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBox1.Text, 0)
        iques = 111
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBox1.Text & "」の子供が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の子供 = " & strresult
                TextBox6.Text = GetSymnameBySymcd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next

        End If
    End Sub

    Private Sub ButtonF112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF112.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBoxANACD.Text = "" Then
            TextBox2.Text = "F11-2 人体部位テーブルから子供を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F11-2 GetLowersByAnacd のテストを実行します"
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBoxANACD.Text, 0)
        iques = 112
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxANACD.Text & "」の子供が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の子供 = " & strresult
                ' Child ANACDs are named through GetAnanameByAnacd, which on a miss replaces the
                ' TextBox4 line just written with its own message.
                TextBox6.Text = GetAnanameByAnacd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF113.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim istime As Integer

        If TextBoxDISEXCD.Text = "" Then
            TextBox2.Text = "F11-3 病名階層化テーブルから子供を検索"
            Exit Sub
        End If

        If TextBoxBunruiNo.Text = "" Or Int32.TryParse(TextBoxBunruiNo.Text, istime) = False Then '数値以外を受け入れない
            MsgBox("分類番目を1～10で指定(半角数値)してください。")
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F11-3 GetLowersByDisexcd のテストを実行します"
        VBOntSet_integer(900, Int32.Parse(TextBoxBunruiNo.Text))
        VBOntSet_str_in(TextBoxDISEXCD.Text, 0)
        iques = 113
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxDISEXCD.Text & "」の子供が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "分類番号" & TextBoxBunruiNo.Text & "番目 の子供 = " & strresult
                ' Child DISEXCDs are named through GetDisnameByDisexcd, so function 180 runs
                ' between reads of function 113's rows.
                TextBox6.Text = GetDisnameByDisexcd(strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If
    End Sub

    Private Sub ButtonF13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF13.Click
        Dim keyindex As Integer
        Dim gcount As Integer
        Dim i As Integer
        Dim strresult As String
        Dim iques As Integer

        If TextBoxANANAME.Text = "" Then
            TextBox2.Text = "F13 人体部位用語(例:頭)から人体部位管理コード(グレード別複数)を検索"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        ' Index 0 to 3 selects function 130 to 133 for the ANANAME, the same scheme F2 uses with
        ' 20 to 23 and F17 with 170 to 173.
        If ComboBoxCmpWay.SelectedIndex = 0 Then
            TextBox2.Text = "F13 GetAnacdByAnaname のテストを実行します"
            iques = 130
        ElseIf ComboBoxCmpWay.SelectedIndex = 1 Then
            TextBox2.Text = "F13 GetAnacdByAnanameGrd のテストを実行します"
            iques = 131
        ElseIf ComboBoxCmpWay.SelectedIndex = 2 Then
            TextBox2.Text = "F13 GetAnacdByAnanamePart のテストを実行します"
            iques = 132
        ElseIf ComboBoxCmpWay.SelectedIndex = 3 Then
            TextBox2.Text = "F13 GetAnacdByAnanameLevenshtein のテストを実行します"
            iques = 133
        Else
            MsgBox("検索方法を指定してください")
            Exit Sub
        End If

        VBOntSet_str_in(TextBoxANANAME.Text, 0)
        ' Same grade check as F2: the text must parse as an Int32, and it is written to slot 901
        ' only after the name is already in slot 0.
        If TextBoxCmpGrd.Text = "" Or Int32.TryParse(TextBoxCmpGrd.Text, gcount) = False Then '数値以外を受け入れない
            MsgBox("一致度の指定が無いか値が不正です、半角数値でしてください")
            Exit Sub
        Else
            VBOntSet_integer(901, Int32.Parse(TextBoxCmpGrd.Text))
            keyindex = VBOntExecFunc(iques, 10)
        End If

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxANANAME.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            For i = 0 To keyindex - 1
                ' Field 62 returns the grade as the function's value; fields 60 and 61 give the
                ' ANACD and the matched name.
                gcount = VBOntGetResult(iques, 62, i, 0, strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                TextBox4.Text = "GRD = " & gcount
                VBOntGetResult(iques, 60, i, 0, strresult)
                TextBox6.Text = "ANACD=" & strresult
                VBOntGetResult(iques, 61, i, 0, strresult)
                TextBox8.Text = "OBJNAME=" & strresult
            Next
        End If
    End Sub

    Private Sub ButtonF14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF14.Click
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        If TextBoxANACD.Text = "" Then
            TextBox2.Text = "F14 人体部位管理コードを指定して、人体部位レコードを1個取得"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F14 GetDanatRecord のテストを実行します"
        VBOntSet_str_in(TextBoxANACD.Text, 0)
        iques = 140
        ' Function 140 is also what GetAnanameByAnacd runs, so this handler shows the fuller
        ' record from which that helper takes only field 75.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxANACD.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            ' Only row 0 is read even if keyindex is above 1; fields 1101 to 1103 fill three boxes
            ' as classification codes and field 75 the name.
            VBOntGetResult(iques, 1101, 0, 0, strresult)
            TextBox4.Text = "分類コード１ =" & strresult
            VBOntGetResult(iques, 1102, 0, 0, strresult)
            TextBox6.Text = "分類コード２ =" & strresult
            VBOntGetResult(iques, 1103, 0, 0, strresult)
            TextBox8.Text = "分類コード３ =" & strresult
            VBOntGetResult(iques, 75, 0, 0, strresult)
            TextBox10.Text = "人体部位名称 =" & strresult
        End If
    End Sub

    Private Sub ButtonF15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF15.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim gcount As Integer

        If TextBoxATRNAME.Text = "" Then
            TextBox2.Text = "F15 性状用語(例:ごろごろ)から性状管理コード(グレード別複数)を検索"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        If ComboBoxCmpWay.SelectedIndex = 0 Then
            TextBox2.Text = "F15 GetAtrcdByAnaname のテストを実行します"
            ' Index 0 to 3 maps to function 150 to 153, run on the text from TextBoxATRNAME.
            iques = 150
        ElseIf ComboBoxCmpWay.SelectedIndex = 1 Then
            TextBox2.Text = "F15 GetAtrcdByAnanameGrd のテストを実行します"
            iques = 151
        ElseIf ComboBoxCmpWay.SelectedIndex = 2 Then
            TextBox2.Text = "F15 GetAtrcdByAnanamePart のテストを実行します"
            iques = 152
        ElseIf ComboBoxCmpWay.SelectedIndex = 3 Then
            TextBox2.Text = "F15 GetAtrcdByAnanameLevenshtein のテストを実行します"
            iques = 153
        Else
            MsgBox("検索方法を指定してください")
            Exit Sub
        End If

        VBOntSet_str_in(TextBoxATRNAME.Text, 0)
        If TextBoxCmpGrd.Text = "" Or Int32.TryParse(TextBoxCmpGrd.Text, gcount) = False Then '数値以外を受け入れない
            MsgBox("一致度の指定が無いか値が不正です、半角数値で指定してください")
            Exit Sub
        Else
            VBOntSet_integer(901, Int32.Parse(TextBoxCmpGrd.Text))
            keyindex = VBOntExecFunc(iques, 10)
        End If

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxATRNAME.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            For i = 0 To keyindex - 1
                ' Field 82 returns the grade, 80 the ATRCD and 81 the matched name, following the
                ' same base, base+1, base+2 layout as F2.
                gcount = VBOntGetResult(iques, 82, i, 0, strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                TextBox4.Text = "GRD = " & gcount
                VBOntGetResult(iques, 80, i, 0, strresult)
                TextBox6.Text = "ATRCD=" & strresult
                VBOntGetResult(iques, 81, i, 0, strresult)
                TextBox8.Text = "OBJNAME=" & strresult
            Next
        End If

    End Sub

    Private Sub ButtonF16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF16.Click
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        If TextBoxATRCD.Text = "" Then
            TextBox2.Text = "F16 性状管理コードを指定して、性状レコードを1組取得"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F16 GetDattrRecord のテストを実行します"
        VBOntSet_str_in(TextBoxATRCD.Text, 0)
        iques = 160
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxATRCD.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            ' Only field 92 of row 0 is shown.
            VBOntGetResult(iques, 92, 0, 0, strresult)
            TextBox4.Text = "性状名称 =" & strresult
        End If

    End Sub

    Private Sub ButtonF17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF17.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer
        Dim gcount As Integer

        If TextBoxDISNAME.Text = "" Then
            TextBox2.Text = "F17 病名用語(例:結核)から病名交換用コード(グレード別複数)を検索"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        ' For example index 3 runs function 173, and the loop then reads fields 102, 100 and 101
        ' of each row.
        If ComboBoxCmpWay.SelectedIndex = 0 Then
            TextBox2.Text = "F17 GetDisexcdByDisname のテストを実行します"
            iques = 170
        ElseIf ComboBoxCmpWay.SelectedIndex = 1 Then
            TextBox2.Text = "F17 GetDisexcdByDisnameGrd のテストを実行します"
            iques = 171
        ElseIf ComboBoxCmpWay.SelectedIndex = 2 Then
            TextBox2.Text = "F17 GetDisexcdByDisnamePart のテストを実行します"
            iques = 172
        ElseIf ComboBoxCmpWay.SelectedIndex = 3 Then
            TextBox2.Text = "F17 GetDisexcdByDisnameLevenshtein のテストを実行します"
            iques = 173
        Else
            MsgBox("検索方法を指定してください")
            Exit Sub
        End If

        VBOntSet_str_in(TextBoxDISNAME.Text, 0)
        If TextBoxCmpGrd.Text = "" Or Int32.TryParse(TextBoxCmpGrd.Text, gcount) = False Then '数値以外を受け入れない
            MsgBox("一致度の指定が無いか値が不正です、半角数値で指定してください。")
            Exit Sub
        Else
            VBOntSet_integer(901, Int32.Parse(TextBoxCmpGrd.Text))
            keyindex = VBOntExecFunc(iques, 10)
        End If

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxDISNAME.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            For i = 0 To keyindex - 1
                gcount = VBOntGetResult(iques, 102, i, 0, strresult)
                MsgBox("結果を表示します, 残り" & keyindex - i & "です。")
                TextBox4.Text = "GRD = " & gcount
                VBOntGetResult(iques, 100, i, 0, strresult)
                TextBox6.Text = "DISEXCD=" & strresult
                VBOntGetResult(iques, 101, i, 0, strresult)
                TextBox8.Text = "DISNAME=" & strresult
            Next

        End If
    End Sub

    Private Sub ButtonF18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF18.Click
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        If TextBoxDISEXCD.Text = "" Then
            TextBox2.Text = "F18 病名交換用コードを指定して、病名階層化テーブルのレコードを1組取得"
            Exit Sub
        End If

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F18 GetDisexRecord のテストを実行します"
        VBOntSet_str_in(TextBoxDISEXCD.Text, 0)
        iques = 180
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & TextBoxDISEXCD.Text & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            ' Field 111 of function 180 is the same value GetDisnameByDisexcd returns as the name.
            VBOntGetResult(iques, 111, 0, 0, strresult)
            TextBox4.Text = "病名 =" & strresult
        End If

    End Sub

    Private Sub ButtonF191_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF191.Click
        Dim i As Integer
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        ' This hint is blanked by ClearText right after and replaced by the status text, so it is
        ' not what stays on screen.
        TextBox2.Text = "F19 階層ツリーのトップの分類コードを取得します"

        strresult = Space(128)
        ClearText()
        TextBox2.Text = "F19 GetTopSymcd のテストを実行します"
        iques = 190
        ' No slot is written before function 190 runs; this handler takes no input from the form.
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "TOP(最上位=親を持たないもの)が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーが発生しました"
            DispErrorMsg(keyindex)
        Else
            MsgBox(keyindex & "個見つかりました")
            For i = 0 To keyindex - 1
                ' Each row's field 0 is shown on its own; no name helper is called for these
                ' codes.
                VBOntGetResult(iques, 0, i, 0, strresult)
                TextBox4.Text = "症状所見分類コードのTOP = " & strresult
                MsgBox("結果を表示します, 残り" & keyindex - i - 1 & "です。")
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns the name from field 75 of function 140's first row. On no match or an error it
    ''' returns the untouched 128 spaces, writes its own message to TextBox4 (replacing what the
    ''' caller put there) and, for a negative code, calls DispErrorMsg. It writes the code to slot
    ''' 0, replacing the caller's input.
    ''' </summary>
    Private Function GetAnanameByAnacd(ByVal str_anacd As String) As String
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        strresult = Space(128)
        VBOntSet_str_in(str_anacd, 0)
        iques = 140
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & str_anacd & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            VBOntGetResult(iques, 75, 0, 0, strresult)
        End If
        Return strresult
    End Function

    ''' <summary>
    ''' Same shape as GetAnanameByAnacd but with function 11 and field 6, the name field F1 shows in
    ''' TextBox6. A caller inside a results loop has to read its row before calling this, since slot
    ''' 0 is replaced.
    ''' </summary>
    Private Function GetSymnameBySymcd(ByVal str_symcd As String) As String
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        strresult = Space(128)
        VBOntSet_str_in(str_symcd, 0)
        iques = 11
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & str_symcd & "」が見つかりません"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            VBOntGetResult(iques, 6, 0, 0, strresult)
        End If
        Return strresult
    End Function

    ''' <summary>
    ''' Same shape again with function 180 and field 111; its not-found message adds that the
    ''' DISEXCD is missing from the disease hierarchy table.
    ''' </summary>
    Private Function GetDisnameByDisexcd(ByVal str_disexcd As String) As String
        Dim iques As Integer
        Dim strresult As String
        Dim keyindex As Integer

        strresult = Space(128)
        VBOntSet_str_in(str_disexcd, 0)
        iques = 180
        keyindex = VBOntExecFunc(iques, 10)

        If keyindex = 0 Then
            TextBox4.Text = "「" & str_disexcd & "」が見つかりません(病名階層化テーブルにこの病名交換用コードが無い)"
        ElseIf keyindex < 0 Then
            TextBox4.Text = "エラーです = " & keyindex
            DispErrorMsg(keyindex)
        Else
            VBOntGetResult(iques, 111, 0, 0, strresult)
        End If
        Return strresult
    End Function

    ''' <summary>
    ''' Blanks the even-numbered output boxes TextBox2 to TextBox12 and leaves the input boxes
    ''' (TextBox1, 3, 5, 7, 9 and the named ones) as typed, so a search can be repeated.
    ''' </summary>
    Private Sub ClearText()
        TextBox2.Text = ""
        TextBox4.Text = ""
        TextBox6.Text = ""
        TextBox8.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
    End Sub

    ''' <summary>
    ''' Shows in a message box what a negative code returned by the lookup library means, and the
    ''' number itself for a code it does not know.
    ''' </summary>
    Private Sub DispErrorMsg(ByVal errcode As Integer)
        ' Codes -1 to -4 each get a fixed message with the number appended; for example -3 shows
        ' the out-of-range text followed by "= -3".
        If errcode = -1 Then
            MsgBox("データベースが読めません、エラーコード = " & errcode)
        ElseIf errcode = -2 Then
            MsgBox("機能番号が不正です、エラーコード = " & errcode)
        ElseIf errcode = -3 Then
            MsgBox("指定値が範囲外です、エラーコード = " & errcode)
        ElseIf errcode = -4 Then
            MsgBox("該当する結果がありません、エラーコード = " & errcode)
        Else
            ' Any other value, such as -5 or a positive number, shows only the bare code.
            MsgBox("エラーコード = " & errcode)
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 and MenuMainExit both just close the form.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shared KeyUp handler for three combo boxes, but it only reads and changes ComboBox1. Enter
    ''' searches or selects only in ComboBox1 itself. The Static variables are shared by all three
    ''' boxes and kept between calls, so Escape in ComboBoxCmpWay or ComboBoxSYMCLAS can move
    ''' ComboBox1's state.
    ''' </summary>
    Private Sub ComboBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyUp, ComboBoxCmpWay.KeyUp, ComboBoxSYMCLAS.KeyUp
        ' listupended starts False and keeps its value across key presses from all three senders;
        ' True means the list has been filled and the next Enter should take a selection.
        Static listupended As Boolean = False
        ' oldstr keeps the text searched last and is put back on Escape; before any search it has
        ' not been assigned.
        Static oldstr As String
        Dim i, gcount, keyindex As Integer
        Dim strresult As String

        '最初（ListがDropしていない）状態なら、Dropする
        '一度エンター等で選択すると、true
        strresult = Space(128)

        ' The search or selection step runs only for ComboBox1 itself, with its list closed and
        ' Enter as the key.
        If sender Is ComboBox1 And ComboBox1.DroppedDown = False And e.KeyCode = Keys.Enter Then
            If listupended = False Then
                '新規での入力。現状のテキストを読込、変換して一覧を作る。
                oldstr = ComboBox1.Text
                ' The typed text goes to slot 0 and function 20 is always the one run, whatever
                ' ComboBoxCmpWay has selected.
                VBOntSet_str_in(oldstr, 0)

                If TextBoxCmpGrd.Text = "" Or Int32.TryParse(TextBoxCmpGrd.Text, gcount) = False Then '数値以外を受け入れない
                    MsgBox("一致度が無いか値が不正です、半角数値を指定してください")
                    Exit Sub
                Else
                    ' The grade from TextBoxCmpGrd goes to slot 901 as in F2; a bad grade exits
                    ' before the list is touched.
                    VBOntSet_integer(901, Int32.Parse(TextBoxCmpGrd.Text))
                    keyindex = VBOntExecFunc(20, 10)
                End If

                ' Entries 0 to 9 are overwritten in place, so ComboBox1 must already hold at least
                ' ten items; assigning Items(i) replaces an entry and does not add one.
                For i = 0 To 9 Step 1
                    ComboBox1.Items(i) = ""
                Next

                ' Zero rows leaves all ten entries blank, yet the list still drops down below; an
                ' error code exits with the list closed.
                If keyindex = 0 Then
                ElseIf keyindex < 0 Then
                    DispErrorMsg(keyindex)
                    Exit Sub
                Else
                    ' Each entry is built as name(code,grade) from fields 21, 20 and 22 of row i,
                    ' so entry i lines up with row i.
                    For i = 0 To keyindex - 1
                        VBOntGetResult(20, 21, i, 0, strresult)
                        ComboBox1.Items(i) = strresult
                        VBOntGetResult(20, 20, i, 0, strresult)
                        ComboBox1.Items(i) = ComboBox1.Items(i) & "(" & strresult
                        gcount = VBOntGetResult(20, 22, i, 0, strresult)
                        ComboBox1.Items(i) = ComboBox1.Items(i) & "," & gcount & ")"
                    Next
                End If

                ' Opening the list here also makes the check below true in this same call, since
                ' DroppedDown is now True and the key is still Enter; after one Enter, listupended
                ' is therefore already True.
                ComboBox1.DroppedDown = True
            ElseIf listupended = True Then
                ' エンターでの選択の場合
                listupended = False
                'チェックに認めたIndexをIDにして取得する。
                VBOntGetResult(20, 20, ComboBox1.SelectedIndex, 0, strresult)
                ' On the next Enter with the list closed, the selected index is used as the row
                ' for field 20 of function 20, which works because entries were built in row
                ' order; the SYMCD lands in TextBox1 for the other buttons.
                TextBox1.Text = strresult
            End If

        End If

        ' This check has no sender test, so Enter in either other combo box also sets the flag
        ' while ComboBox1's list is open.
        If ComboBox1.DroppedDown = True And e.KeyCode = Keys.Enter Then
            'Dropされている場合、Enterで次の選択では無く、Selectのみ
            '選択の時はCancelが効かない
            listupended = True
        End If


        ' Escape in any of the three boxes closes ComboBox1's list, puts back the last searched
        ' text and clears the flag, so the next Enter searches again.
        If e.KeyCode = Keys.Escape Then
            ComboBox1.DroppedDown = False
            ComboBox1.Text = oldstr
            listupended = False
        End If
    End Sub


    Private Sub MenuMainExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMainExit.Click
        Me.Close()
    End Sub


End Class
