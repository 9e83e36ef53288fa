' Stand-in for the lookup library that Form1 is the test screen of (a Windows DLL that can't be had
' here). It holds only the four members Form1 calls and works on the sample data copied next to the
' program: sym.tsv, ana.tsv, atr.tsv, dis.tsv, rdissym.tsv and tree.tsv (UTF-8, tab-separated, one
' header row).
Public Module VBOntLib
    ' Input slots 0 to 5 and the integer keys 900 to 904, each kept until it is set again.
    Private ReadOnly StrIn(5) As String
    Private ReadOnly IntIn(4) As Integer
    ' The last run of each function number: its result rows, and the item number of each column.
    Private ReadOnly Results As New Dictionary(Of Integer, List(Of String()))
    Private ReadOnly ResultItems As New Dictionary(Of Integer, Integer())

    Public Sub VBOntSet_str_in(ByVal text As String, ByVal slot As Integer)
        StrIn(slot) = text
    End Sub

    Public Sub VBOntSet_integer(ByVal key As Integer, ByVal value As Integer)
        IntIn(key - 900) = value
    End Sub

    ''' <summary>
    ''' Runs one function number on the inputs and keeps at most n results (a record function finds
    ''' one whatever n is). Returns how many it kept, or -1 when the data cannot be read, -2 for an
    ''' unknown function number and -3 for an integer key out of its range.
    ''' </summary>
    Public Function VBOntExecFunc(ByVal func As Integer, ByVal n As Integer) As Integer
        Dim sym, ana, atr, dis, link, tree As List(Of String())
        Try
            sym = ReadTable("sym.tsv")
            ana = ReadTable("ana.tsv")
            atr = ReadTable("atr.tsv")
            dis = ReadTable("dis.tsv")
            link = ReadTable("rdissym.tsv")
            tree = ReadTable("tree.tsv")
        Catch ex As IOException
            Return -1
        Catch ex As UnauthorizedAccessException
            Return -1
        End Try

        Dim key As String = If(StrIn(0), "")
        Dim inputs = StrIn.Where(Function(s) s <> "").ToList()
        Dim rows As List(Of String())
        Dim items As Integer() = {0}
        Select Case func
            Case 11
                items = {1, 6}
                rows = Records(sym, key, 0, 1)
                n = 1
            Case 140
                items = {1101, 1102, 1103, 75}
                rows = Records(ana, key, 2, 3, 4, 1)
                n = 1
            Case 160
                items = {92}
                rows = Records(atr, key, 1)
                n = 1
            Case 180
                items = {111}
                rows = Records(dis, key, 1)
                n = 1
            Case 20 To 23, 130 To 133, 150 To 153, 170 To 173
                If IntIn(1) < 0 Then Return -3
                Dim kind As Integer = Array.IndexOf({2, 13, 15, 17}, func \ 10)
                Dim first As Integer = {20, 60, 80, 100}(kind)
                items = {first, first + 1, first + 2}
                rows = NameSearch({sym, ana, atr, dis}(kind), key, func Mod 10, IntIn(1))
            Case 30
                ' SYMCLAS 3 (both) fits every choice; 1 and 2 fit only their own.
                If IntIn(3) < 1 OrElse IntIn(3) > 3 Then Return -3
                Dim anacds = ana.Where(Function(a) a.Skip(2).Contains(key)).Select(Function(a) a(0)).ToList()
                rows = sym.Where(Function(s) anacds.Contains(s(2)) AndAlso (s(3) = "3" OrElse s(3) = CStr(IntIn(3)))).
                    Select(Function(s) New String() {s(0), s(3)}).ToList()
            Case 40
                items = {31, 32, 33, 34, 35, 36}
                rows = link.Where(Function(l) l(0) = key).
                    Select(Function(l) New String() {l(0), NameIn(dis, l(0)), l(1), NameIn(sym, l(1)), l(2), NameIn(atr, l(2))}).ToList()
            Case 50
                rows = Codes(link.Where(Function(l) l(1) = key).Select(Function(l) l(0)))
            Case 60
                rows = Codes(link.Select(Function(l) l(0)).Where(Function(d) inputs.All(Function(s) Linked(link, d, s))))
            Case 70
                ' Code, how many inputs matched, then the matched inputs: items 50, 52 and 51 (j).
                items = {50, 52, 51}
                rows = (From d In link.Select(Function(l) l(0)).Distinct()
                        Let matched = inputs.Where(Function(s) Linked(link, d, s)).ToArray()
                        Where matched.Length > 0
                        Order By matched.Length Descending
                        Select {d, CStr(matched.Length)}.Concat(matched).ToArray()).ToList()
            Case 80
                If IntIn(4) < 0 OrElse IntIn(4) > 5 Then Return -3
                rows = Codes(link.Where(Function(l) l(1) = key AndAlso CInt(l(3)) >= IntIn(4)).Select(Function(l) l(0)))
            Case 91 To 93, 101 To 103, 111 To 113
                ' The last digit picks the tree: 1 symptom, 2 body part, 3 disease.
                If IntIn(0) < 1 OrElse IntIn(0) > 10 Then Return -3
                Dim level = tree.Where(Function(t) t(0) = CStr(func Mod 10) AndAlso t(1) = CStr(IntIn(0))).ToList()
                Dim parents = level.Where(Function(t) t(2) = key).Select(Function(t) t(3)).ToList()
                Select Case func \ 10
                    Case 9
                        rows = Codes(parents)
                    Case 10
                        rows = Codes(level.Where(Function(t) parents.Contains(t(3)) AndAlso t(2) <> key).Select(Function(t) t(2)))
                    Case Else
                        rows = Codes(level.Where(Function(t) t(3) = key).Select(Function(t) t(2)))
                End Select
            Case 190
                Dim symtree = tree.Where(Function(t) t(0) = "1").ToList()
                rows = Codes(symtree.Select(Function(t) t(3)).Where(Function(p) Not symtree.Any(Function(t) t(2) = p)))
            Case Else
                Return -2
        End Select

        Results(func) = rows.Take(n).ToList()
        ResultItems(func) = items
        Return Results(func).Count
    End Function

    ''' <summary>
    ''' Item item of result i (and j for item 51, a list) of the last run of func. A text item goes into
    ''' result and returns 0, or the SYMCLAS for function 30; a grade or count is the return value.
    ''' Returns -4, leaving result as it was, when there is no such result.
    ''' </summary>
    Public Function VBOntGetResult(ByVal func As Integer, ByVal item As Integer, ByVal i As Integer, ByVal j As Integer, ByRef result As String) As Integer
        Dim rows As List(Of String()) = Nothing
        Dim col As Integer = -1
        If Results.TryGetValue(func, rows) Then col = Array.IndexOf(ResultItems(func), item)
        If col >= 0 AndAlso item = 51 Then col = If(j < 0, -1, col + j)
        If col < 0 OrElse i < 0 OrElse i >= rows.Count OrElse col >= rows(i).Length Then Return -4

        Select Case item
            Case 22, 52, 62, 82, 102
                Return CInt(rows(i)(col))
        End Select
        result = rows(i)(col)
        Return If(func = 30, CInt(rows(i)(1)), 0)
    End Function

    Private Function ReadTable(ByVal name As String) As List(Of String())
        Return File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Encoding.UTF8).
            Skip(1).Where(Function(line) line <> "").Select(Function(line) line.Split(ControlChars.Tab)).ToList()
    End Function

    ' The columns cols of the row whose code (column 0) is key.
    Private Function Records(ByVal table As List(Of String()), ByVal key As String, ByVal ParamArray cols As Integer()) As List(Of String())
        Return table.Where(Function(r) r(0) = key).Select(Function(r) cols.Select(Function(c) r(c)).ToArray()).ToList()
    End Function

    Private Function Codes(ByVal found As IEnumerable(Of String)) As List(Of String())
        Return found.Distinct().Select(Function(c) New String() {c}).ToList()
    End Function

    Private Function NameIn(ByVal table As List(Of String()), ByVal code As String) As String
        Return table.Where(Function(r) r(0) = code).Select(Function(r) r(1)).FirstOrDefault()
    End Function

    Private Function Linked(ByVal link As List(Of String()), ByVal disexcd As String, ByVal symcd As String) As Boolean
        Return link.Any(Function(l) l(0) = disexcd AndAlso l(1) = symcd)
    End Function

    ''' <summary>
    ''' Code, name and grade of each row whose name (column 1) fits term, sorted by grade. Method 0
    ''' keeps names that begin or end with term with grade (the length difference) up to grade, 1 only
    ''' those with exactly grade, 2 names that contain term anywhere, 3 names within the edit distance.
    ''' </summary>
    Private Function NameSearch(ByVal table As List(Of String()), ByVal term As String, ByVal method As Integer, ByVal grade As Integer) As List(Of String())
        Dim found As New List(Of String())
        For Each r In table
            Dim g As Integer = r(1).Length - term.Length
            If method = 3 Then
                g = Fastenshtein.Levenshtein.Distance(term, r(1))
            ElseIf Not If(method = 2, r(1).Contains(term), r(1).StartsWith(term, StringComparison.Ordinal) OrElse r(1).EndsWith(term, StringComparison.Ordinal)) Then
                Continue For
            End If
            If g = grade OrElse (method <> 1 AndAlso g < grade) Then found.Add({r(0), r(1), CStr(g)})
        Next
        Return found.OrderBy(Function(r) CInt(r(2))).ToList()
    End Function
End Module
