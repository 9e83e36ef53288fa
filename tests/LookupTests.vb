''' <summary>
''' Each F button and ComboBox1 through Form1, on the sample data of the lookup library's stand-in.
''' Where a button steps through its results, the screen shows the last one at the end.
''' </summary>
Public Class LookupTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own shown Form1, closed by
    ''' Dispose; the library's inputs are module state and keep what an earlier test set until set
    ''' again.
    ''' </summary>
    Private ReadOnly s As New Screen(New VBTest.Form1)

    Public Sub Dispose() Implements IDisposable.Dispose
        s.Dispose()
    End Sub

    <Fact>
    Public Sub F1ShowsTheSymptomRecord()
        s.Fill("TextBox1", "SYMCD013")
        ' A record lookup yields at most one row, so no message box opens and Click returns an
        ' empty list.
        Assert.Empty(s.Click("ButtonF1"))
        Assert.Equal("SYMCD013|頭痛|", s.Shown())
    End Sub

    ''' <summary>
    ''' Methods 0 to 2 grade by length difference, method 3 by edit distance: 顔色が赤い is 5 − 2 = 3,
    ''' within grade 3; 頭部の症状 is 5 − 1 = 4, which method 1 needs exactly; 胸痛 to 頭痛 is one
    ''' substitution, grade 1.
    ''' </summary>
    <Theory>
    <InlineData(0, "顔色", "3", 2, "GRD = 3|SYMCD=SYMCD016|OBJNAME=顔色が赤い")>
    <InlineData(1, "頭", "4", 1, "GRD = 4|SYMCD=SYMCD002|OBJNAME=頭部の症状")>
    <InlineData(2, "色が", "3", 2, "GRD = 3|SYMCD=SYMCD016|OBJNAME=顔色が赤い")>
    <InlineData(3, "胸痛", "1", 2, "GRD = 1|SYMCD=SYMCD013|OBJNAME=頭痛")>
    Public Sub F2SearchesSymptomNamesByEachMethod(method As Integer, term As String, grade As String, count As Integer, last As String)
        s.Pick("ComboBoxCmpWay", method)
        s.Fill("TextBoxSYMNAME", term)
        s.Fill("TextBoxCmpGrd", grade)
        Dim seen = s.Click("ButtonF2")
        ' One box opens for each result, the first telling how many remain, and the last result
        ' stays on the screen.
        Assert.Equal(count, seen.Count)
        Assert.StartsWith("結果を表示します, 残り" & count & "です。", seen(0))
        Assert.Equal(last, s.Shown())
    End Sub

    <Fact>
    Public Sub F3FindsSymptomsOfABodyPartClassAndSubjectiveChoice()
        s.Fill("TextBoxANAHQ", "HQ01")
        s.Pick("ComboBoxSYMCLAS", 0)
        Dim seen = s.Click("ButtonF3")
        ' The first box reports the three finds, then each result opens one more, four in all.
        Assert.Equal(4, seen.Count)
        Assert.StartsWith("3個見つかりました", seen(0))
        Assert.Equal("結果を表示します, 残り2です。|症状所見管理コード = SYMCD002|頭部の症状|", seen(1))
        Assert.Equal("症状所見管理コード = SYMCD014|めまい|", s.Shown())
    End Sub

    <Fact>
    Public Sub F4ListsTheLinksOfADisease()
        s.Fill("TextBoxDISEXCD", "DIS004")
        Assert.Equal(3, s.Click("ButtonF4").Count)
        ' The last link row is shown with the disease, symptom and attribute names looked up from
        ' their own tables.
        Assert.Equal("DISEXCD= DIS004,  DISNAME= 肺結核|SYMCD=SYMCD018,  SYMNAME= 胸痛|ATRCD=ATR003,  ATRNAME=ずきずき", s.Shown())
    End Sub

    <Fact>
    Public Sub F5FindsDiseasesOfASymptom()
        s.Fill("TextBox1", "SYMCD017")
        Assert.Equal(4, s.Click("ButtonF5").Count)
        Assert.Equal("DISEXCD= DIS011|気管支炎|", s.Shown())
    End Sub

    <Fact>
    Public Sub F6FindsDiseasesLinkedToEverySymptom()
        s.Fill("TextBox1", "SYMCD017")
        s.Fill("TextBox3", "SYMCD011")
        Dim seen = s.Click("ButtonF6")
        Assert.Equal(3, seen.Count)
        Assert.Equal("結果を表示します, 残り2です。|DISEXCD= DIS003|結核|", seen(1))
        Assert.Equal("DISEXCD= DIS011|気管支炎|", s.Shown())
    End Sub

    <Fact>
    Public Sub F7FindsDiseasesLinkedToAnySymptomMostMatchesFirst()
        s.Fill("TextBox1", "SYMCD017")
        s.Fill("TextBox5", "SYMCD013")
        ' Diseases linked to any filled symptom come in order of matches: DIS006 has both and
        ' comes first, DIS011 only SYMCD017 and comes last.
        Dim seen = s.Click("ButtonF7")
        Assert.Equal(5, seen.Count)
        Assert.Equal("結果を表示します, 残り4です。|DISEXCD= DIS006,  match=2|インフルエンザ|SYMCD017, SYMCD013, ", seen(1))
        Assert.Equal("DISEXCD= DIS011,  match=1|気管支炎|SYMCD017, ", s.Shown())
    End Sub

    <Fact>
    Public Sub F8FindsDiseasesOfASymptomFromAFrequencyClassUp()
        s.Fill("TextBox1", "SYMCD017")
        s.Fill("TextBoxSENSCD", "5")
        Assert.Equal(1, s.Click("ButtonF8").Count)
        Assert.Equal("DISEXCD= DIS004|肺結核|", s.Shown())
    End Sub

    ''' <summary>
    ''' A parent is an entry directly above the code at the given classification number.
    ''' </summary>
    <Theory>
    <InlineData("ButtonF91", "TextBox1", "SYMCD014", "1", 2, "分類番号1番目 の親 = SYMCD001|全身の症状|")>
    <InlineData("ButtonF92", "TextBoxANACD", "ANA006", "1", 1, "分類番号1番目 の親 = ANA005|顔|")>
    <InlineData("ButtonF93", "TextBoxDISEXCD", "DIS003", "1", 2, "分類番号1番目 の親 = DIS002|呼吸器疾患|")>
    Public Sub F9FindsParentsInEachTree(button As String, box As String, code As String, bunrui As String, count As Integer, last As String)
        Hierarchy(button, box, code, bunrui, count, last)
    End Sub

    ''' <summary>
    ''' Siblings are the other entries under the code's parents, never the code itself.
    ''' </summary>
    <Theory>
    <InlineData("ButtonF101", "TextBox1", "SYMCD013", "1", 3, "分類番号1番目 の兄弟 = SYMCD016|顔色が赤い|")>
    <InlineData("ButtonF102", "TextBoxANACD", "ANA002", "1", 2, "分類番号1番目 の兄弟 = ANA004|腹|")>
    <InlineData("ButtonF103", "TextBoxDISEXCD", "DIS003", "1", 2, "分類番号1番目 の兄弟 = DIS011|気管支炎|")>
    Public Sub F10FindsSiblingsInEachTree(button As String, box As String, code As String, bunrui As String, count As Integer, last As String)
        Hierarchy(button, box, code, bunrui, count, last)
    End Sub

    <Theory>
    <InlineData("ButtonF111", "TextBox1", "SYMCD004", "2", 2, "分類番号2番目 の子供 = SYMCD018|胸痛|")>
    <InlineData("ButtonF112", "TextBoxANACD", "ANA003", "1", 2, "分類番号1番目 の子供 = ANA009|心臓|")>
    <InlineData("ButtonF113", "TextBoxDISEXCD", "DIS003", "1", 2, "分類番号1番目 の子供 = DIS005|結核性髄膜炎|")>
    Public Sub F11FindsChildrenInEachTree(button As String, box As String, code As String, bunrui As String, count As Integer, last As String)
        Hierarchy(button, box, code, bunrui, count, last)
    End Sub

    ''' <summary>
    ''' Each tree button first reports how many it found, then opens one box per result, so count +
    ''' 1 boxes in all.
    ''' </summary>
    Private Sub Hierarchy(button As String, box As String, code As String, bunrui As String, count As Integer, last As String)
        s.Fill(box, code)
        s.Fill("TextBoxBunruiNo", bunrui)
        Dim seen = s.Click(button)
        Assert.Equal(count + 1, seen.Count)
        Assert.StartsWith(count & "個見つかりました", seen(0))
        Assert.Equal(last, s.Shown())
    End Sub

    <Fact>
    Public Sub F13SearchesBodyPartNames()
        s.Pick("ComboBoxCmpWay", 0)
        s.Fill("TextBoxANANAME", "頭")
        s.Fill("TextBoxCmpGrd", "1")
        Dim seen = s.Click("ButtonF13")
        Assert.Equal("結果を表示します, 残り1です。|GRD = 0|ANACD=ANA002|OBJNAME=頭", seen(1))
        ' 頭 itself has grade 0 and 頭皮 grade 1, and results are sorted by grade, so 頭 comes first.
        Assert.Equal("GRD = 1|ANACD=ANA007|OBJNAME=頭皮", s.Shown())
    End Sub

    <Fact>
    Public Sub F14ShowsTheBodyPartRecord()
        s.Fill("TextBoxANACD", "ANA002")
        s.Click("ButtonF14")
        Assert.Equal("分類コード１ =HQ01|分類コード２ =HQ11|分類コード３ =HQ21", s.Shown())
        ' The body part name goes to TextBox10, which Shown does not read.
        Assert.Equal("人体部位名称 =頭", s.Find("TextBox10").Text)
    End Sub

    <Fact>
    Public Sub F15SearchesAttributeNames()
        s.Pick("ComboBoxCmpWay", 0)
        s.Fill("TextBoxATRNAME", "ごろごろ")
        s.Fill("TextBoxCmpGrd", "2")
        Assert.Equal(2, s.Click("ButtonF15").Count)
        ' ごろごろする is 6 characters against 4, grade 2, the limit; ごろごろ itself, at grade 0, is the
        ' other result.
        Assert.Equal("GRD = 2|ATRCD=ATR002|OBJNAME=ごろごろする", s.Shown())
    End Sub

    <Fact>
    Public Sub F16ShowsTheAttributeName()
        s.Fill("TextBoxATRCD", "ATR001")
        s.Click("ButtonF16")
        Assert.Equal("性状名称 =ごろごろ||", s.Shown())
    End Sub

    <Fact>
    Public Sub F17SearchesDiseaseNames()
        s.Pick("ComboBoxCmpWay", 0)
        s.Fill("TextBoxDISNAME", "結核")
        s.Fill("TextBoxCmpGrd", "1")
        Assert.Equal(2, s.Click("ButtonF17").Count)
        ' 結核 matches itself at grade 0 and 肺結核 at grade 1; 結核性髄膜炎 starts with the term too but, at
        ' grade 4, is dropped.
        Assert.Equal("GRD = 1|DISEXCD=DIS004|DISNAME=肺結核", s.Shown())
    End Sub

    <Fact>
    Public Sub F18ShowsTheDiseaseName()
        s.Fill("TextBoxDISEXCD", "DIS003")
        s.Click("ButtonF18")
        Assert.Equal("病名 =結核||", s.Shown())
    End Sub

    <Fact>
    Public Sub F19StepsThroughTheTopsOfTheSymptomTree()
        ' Needs no input: the tops are parents in the symptom tree that never appear as a child.
        Dim seen = s.Click("ButtonF191")
        Assert.Equal(5, seen.Count)
        Assert.StartsWith("4個見つかりました", seen(0))
        Assert.Equal("症状所見分類コードのTOP = SYMCD004||", s.Shown())
    End Sub

    <Fact>
    Public Sub ComboBox1ListsSymptomNamesThenTakesTheChosenCode()
        Dim combo = CType(s.Find("ComboBox1"), ComboBox)
        s.Fill("ComboBox1", "顔色")
        s.Fill("TextBoxCmpGrd", "3")
        ' Enter runs a name search that fills the list with name(code,grade) entries; after one is
        ' chosen, a second Enter copies its code into TextBox1.
        s.Key("ComboBox1", Keys.Enter)
        Assert.Equal({"顔色が青い(SYMCD015,3)", "顔色が赤い(SYMCD016,3)", ""}, combo.Items.Cast(Of String)().Take(3))
        combo.SelectedIndex = 1
        combo.DroppedDown = False
        s.Key("ComboBox1", Keys.Enter)
        Assert.Equal("SYMCD016", s.Find("TextBox1").Text)
    End Sub

    <Fact>
    Public Sub ACodeWithoutARecordIsNotFound()
        s.Fill("TextBox1", "SYMCD999")
        s.Click("ButtonF1")
        Assert.Equal("「SYMCD999」が見つかりません||", s.Shown())
    End Sub

    <Fact>
    Public Sub NamesPastTheGradeAreDropped()
        s.Pick("ComboBoxCmpWay", 0)
        s.Fill("TextBoxANANAME", "頭")
        ' At grade 0 only names equal to 頭 remain, since 頭皮 is one character longer.
        s.Fill("TextBoxCmpGrd", "0")
        Assert.Single(s.Click("ButtonF13"))
        Assert.Equal("GRD = 0|ANACD=ANA002|OBJNAME=頭", s.Shown())
    End Sub

    <Fact>
    Public Sub AGradeThatIsNoNumberRunsNoSearch()
        s.Pick("ComboBoxCmpWay", 0)
        s.Fill("TextBoxSYMNAME", "顔色")
        ' A full-width digit is rejected before any search: one box asks for a half-width number
        ' and the screen stays empty.
        s.Fill("TextBoxCmpGrd", "３")
        Assert.Equal({"一致度の指定が無いか値が無効です、半角数値で指定してください|||"}, s.Click("ButtonF2"))
    End Sub

    ''' <summary>
    ''' Choosing both classes keeps only symptoms marked for both, one result against three for the
    ''' first choice.
    ''' </summary>
    <Fact>
    Public Sub BothSymptomClassesTakesOnlySymptomsOfBoth()
        s.Fill("TextBoxANAHQ", "HQ01")
        s.Pick("ComboBoxSYMCLAS", 2)
        Assert.Equal(2, s.Click("ButtonF3").Count)
        Assert.Equal("症状所見管理コード = SYMCD002|頭部の症状|", s.Shown())
    End Sub

    <Fact>
    Public Sub ALibraryErrorIsShownAndExplained()
        s.Fill("TextBox1", "SYMCD013")
        ' Classification number 11 is past the range of 1 to 10, so the call returns -3.
        s.Fill("TextBoxBunruiNo", "11")
        Dim seen = s.Click("ButtonF91")
        Assert.Equal("エラーです = -3||", s.Shown())
        ' The box line shows TextBox4 already holding the error, so the screen is set before the
        ' message appears.
        Assert.Equal({"指定値が範囲外です、エラーコード = -3|エラーです = -3||"}, seen)
    End Sub
End Class
