''' <summary>
''' The two CAD jobs of the main window, run against the stand-in's page file. With the
''' default settings rows 0..2 of the index block are the fields Desc5..7 (Index),
''' Desc9..11 (Datum) and Desc13..15 (Name).
''' </summary>
Public Class CadTests
    Implements IDisposable

    Private ReadOnly page As String = IO.Path.GetTempFileName()

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(page)
    End Sub

    ''' <summary>Writes a page whose rows hold the given indexes, each with the name "x".</summary>
    Private Sub WritePage(project As String, ParamArray indexes As String())
        ' Row r writes its index to Desc(5+r) and the name x to Desc(13+r), and an empty entry
        ' writes neither field, so "A,,C" gives only Desc5, Desc13, Desc7 and Desc15.
        Dim lines As New List(Of String) From {"Project=" & project, "Inst=Anlage 1", "Page=7"}
        For row = 0 To indexes.Length - 1
            If indexes(row) <> "" Then lines.Add($"Desc{5 + row}={indexes(row)}") : lines.Add($"Desc{13 + row}=x")
        Next
        IO.File.WriteAllLines(page, lines)
        Environment.SetEnvironmentVariable("ECSCAD_PAGE", page)
    End Sub

    ''' <summary>Rows 0..2 of the written page as "Index:Name|..."</summary>
    Private Function ReadRows() As String
        ' Split cuts at every equals sign and keeps only the first part as the value, so written
        ' values must not contain one; a missing field reads as empty, and an empty row reads as
        ' ":".
        Dim values = IO.File.ReadAllLines(page).Select(Function(l) l.Split("="c)).ToDictionary(Function(p) p(0), Function(p) p(1))
        Return String.Join("|", Enumerable.Range(0, 3).Select(
            Function(row) If(values.ContainsKey($"Desc{5 + row}"), values($"Desc{5 + row}"), "") & ":" &
                          If(values.ContainsKey($"Desc{13 + row}"), values($"Desc{13 + row}"), "")))
    End Function

    <Fact>
    Public Sub SeitePruefenShowsIndexBlock()
        ' With two filled rows the asserts expect four list entries, the third with an empty
        ' index, and the name in sub-item 2.
        WritePage("Musterprojekt", "A", "B")
        Ui.Run(Sub()
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   main.btnCheckSeite.PerformClick()
                   Assert.Equal("Musterprojekt", main.txtProjekt.Text)
                   Assert.Equal("Anlage 1", main.txtAnlage.Text)
                   Assert.Equal("7", main.txtSeite.Text)
                   Assert.Equal(4, main.lstView.Items.Count)
                   Assert.Equal("B", main.lstView.Items(1).Text)
                   Assert.Equal("x", main.lstView.Items(1).SubItems(2).Text)
                   Assert.Equal("", main.lstView.Items(2).Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Cases: an existing index keeps its row and gets the name NEU; with insert_order True a new
    ''' index goes to row 0 and the rows below shift down; with it False a new index fills an empty
    ''' row or is appended after the others shift up; with MaxLines 0 the expected page has D in row
    ''' 0 and row 1 still empty.
    ''' </summary>
    <Theory>
    <InlineData(True, 3, "A,B,C", "B", "A:x|B:NEU|C:x")>
    <InlineData(True, 3, "A,B,C", "D", "D:NEU|A:x|B:x")>
    <InlineData(False, 3, "A,,C", "D", "A:x|D:NEU|C:x")>
    <InlineData(False, 3, "A,B,C", "D", "B:x|C:x|D:NEU")>
    <InlineData(True, 5, "A,B,C", "D", "D:NEU|A:x|B:x")>
    <InlineData(False, 0, "A,,C", "D", "D:NEU|:|C:x")>
    Public Sub IndexEintragenFollowsInsertRules(insertOrder As Boolean, maxLines As Integer, before As String, index As String, after As String)
        ' Split keeps empty entries, so "A,,C" leaves row 1 out of the page.
        WritePage("Musterprojekt", before.Split(","c))
        Ui.Run(Sub()
                   ' Ui.Run reset the settings before this body ran, so these values hold only for
                   ' this test.
                   Index_Assistent.My.Settings.insert_order = insertOrder
                   Index_Assistent.My.Settings.MaxLines = maxLines
                   Index_Assistent.My.Settings.Kurzzeichen = "NEU"
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   main.strIndex.Text = index
                   main.btnAddIndex.PerformClick()
                   Assert.Equal(after, ReadRows())
                   ' The list is reread from the written page.
                   Assert.Equal(after.Split("|"c)(1).Split(":"c)(0), main.lstView.Items(1).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorsAreShown()
        Ui.Run(Sub()
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   ' No file exists at the page path with ".none" appended, so GetObject raises
                   ' error 429 and Ui.Answer reads back the message the window shows.
                   Environment.SetEnvironmentVariable("ECSCAD_PAGE", page & ".none")
                   Assert.Equal("ECSCAD ist nicht gestartet", Ui.Answer(Sub() main.btnCheckSeite.PerformClick()))

                   WritePage("", "A")
                   Assert.Equal("Kein Projekt geöffnet", Ui.Answer(Sub() main.btnCheckSeite.PerformClick()))

                   WritePage("Musterprojekt", "A")
                   ' A single space counts as no index, and the page read afterwards is expected
                   ' to be unchanged.
                   main.strIndex.Text = " "
                   Assert.Equal("Kein Index im Feld ""Index"" eingetragen!", Ui.Answer(Sub() main.btnAddIndex.PerformClick()))
                   Assert.Equal("A:x|:|:", ReadRows())
               End Sub)
    End Sub

End Class
