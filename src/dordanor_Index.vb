''' <summary>
''' Windows form that attaches to a running ECSCAD instance over COM and keeps a revision index of
''' up to four rows in the description fields of the active page. load_Config fills iIndex with the
''' description slot used by each row and column, and the check methods attach to the application,
''' the project and the page in turn; each reports a failure by message box and returns False.
''' dordanorGetIndex reads those slots into aIndex and the list view. addIndexFirst must run right
''' after it, because it places the new entry using that aIndex snapshot, writes through addLine,
''' commits with Modify and reads the page again. All COM access is late bound, so members of the
''' ECSCAD objects are resolved only at run time.
''' </summary>
Public Class dordanor_Index

    Public WithEvents DordanorApp As Object

    Public DordanorProj
    Public DordanorPage


    ''' <summary>
    ''' Description slot numbers per row (first index) and column (0 index, 1 date, 2 name, 3 text);
    ''' they are 1-based, and a value of 0 leaves the cell unused.
    ''' </summary>
    Public iIndex(3, 3) As Integer
    ''' <summary>
    ''' Text last read from the page for each iIndex cell; it is the snapshot that addIndexFirst
    ''' shifts from.
    ''' </summary>
    Public aIndex(3, 3) As String
    ''' <summary>
    ''' True puts new entries at the top and pushes older ones down; False fills the first free row.
    ''' </summary>
    Public bSortOrder As Boolean
    Public Delegate Sub SetTextCallback(ByVal [text] As String)

    Public Function DordanorStartCheck() As Boolean
        ' With Resume Next a failing GetObject sets Err instead of throwing. Because GetObject
        ' gets no path, it only attaches to an instance that is already running and never starts
        ' one.
        On Error Resume Next

        DordanorApp = GetObject(, "ecscad.Application")
        If Err.Number Then
            Err.Clear()
            MsgBox("ECSCAD ist nicht gestartet")
            DordanorStartCheck = False
        Else
            DordanorStartCheck = True
            DordanorApp.Visible = True
        End If
    End Function

    Public Function dordanorCheckProjOpen() As Boolean
        On Error Resume Next

        DordanorProj = DordanorApp.Project
        ' GetActive is compared as text with 0. An equal result counts as no open project; any
        ' other value is shown as the project name.
        If String.Compare(DordanorProj.GetActive, 0) = 0 Then
            dordanorCheckProjOpen = False
            MsgBox("Kein Projekt geöffnet")
        Else
            txtProjekt.Text = DordanorProj.GetActive
            dordanorCheckProjOpen = True
        End If

        ' A COM failure in the lines above was skipped by Resume Next and is reported here,
        ' overriding the result the If set.
        If Err.Number Then
            MsgBox(Err.Description & ": ecscad.Project")
            Err.Clear()
            dordanorCheckProjOpen = False
        Else ' no error
        End If
    End Function

    ''' <summary>
    ''' Does the same work as dordanorGetIndex and is used by the page check button: it reads the
    ''' active page's index slots into aIndex and the list, then shows project, plant and page.
    ''' </summary>
    Public Function dordanorCheckPageOpen() As Boolean
        Dim s As ListViewItem
        Dim page, inst, project As String

        page = ""
        inst = ""
        project = ""

        On Error Resume Next
        DordanorPage = DordanorApp.Page
        lstView.BeginUpdate()

        lstView.Items.Clear()
        DordanorPage.GetActive
        For i As Integer = 0 To 3
            ' Cells are blanked first, so a slot set to 0 or a failed read leaves an empty entry
            ' rather than an old value.
            aIndex(i, 0) = ""
            aIndex(i, 1) = ""
            aIndex(i, 2) = ""
            aIndex(i, 3) = ""
            If (iIndex(i, 0) > 0) Then
                ' GetDesc is 0-based while the slot numbers are 1-based, so a setting of 5 reads
                ' description 4.
                aIndex(i, 0) = DordanorPage.GetDesc(iIndex(i, 0) - 1)
            End If
            If (iIndex(i, 1) > 0) Then
                aIndex(i, 1) = DordanorPage.GetDesc(iIndex(i, 1) - 1)
            End If
            If (iIndex(i, 2) > 0) Then
                aIndex(i, 2) = DordanorPage.GetDesc(iIndex(i, 2) - 1)
            End If
            If (iIndex(i, 3) > 0) Then
                aIndex(i, 3) = DordanorPage.GetDesc(iIndex(i, 3) - 1)
            End If

            With lstView.Items
                s = .Add(aIndex(i, 0))
                s.SubItems.Add(aIndex(i, 1))
                s.SubItems.Add(aIndex(i, 2))
                s.SubItems.Add(aIndex(i, 3))
            End With

        Next

        lstView.EndUpdate()

        project = DordanorPage.Project
        inst = DordanorPage.Inst
        page = DordanorPage.Page

        txtProjekt.Text = project

        txtAnlage.Text = inst
        txtSeite.Text = page


        ' Errors from any page call above were deferred by Resume Next; one failure makes the
        ' whole read return False.
        If Err.Number Then
            MsgBox(Err.Description & ": ecscad.Page")
            Err.Clear()
            dordanorCheckPageOpen = False
        Else ' no error
            dordanorCheckPageOpen = True
        End If

    End Function

    ''' <summary>
    ''' Refreshes DordanorPage and aIndex from the active page and fills the list view;
    ''' addIndexFirst depends on this snapshot being current.
    ''' </summary>
    Public Function dordanorGetIndex() As Boolean
        Dim s As ListViewItem
        Dim page, inst, project As String

        page = ""
        inst = ""
        project = ""

        On Error Resume Next
        DordanorPage = DordanorApp.Page
        lstView.BeginUpdate()

        lstView.Items.Clear()
        DordanorPage.GetActive
        For i As Integer = 0 To 3
            aIndex(i, 0) = ""
            aIndex(i, 1) = ""
            aIndex(i, 2) = ""
            aIndex(i, 3) = ""
            If (iIndex(i, 0) > 0) Then
                aIndex(i, 0) = DordanorPage.GetDesc(iIndex(i, 0) - 1)
            End If
            If (iIndex(i, 1) > 0) Then
                aIndex(i, 1) = DordanorPage.GetDesc(iIndex(i, 1) - 1)
            End If
            If (iIndex(i, 2) > 0) Then
                aIndex(i, 2) = DordanorPage.GetDesc(iIndex(i, 2) - 1)
            End If
            If (iIndex(i, 3) > 0) Then
                aIndex(i, 3) = DordanorPage.GetDesc(iIndex(i, 3) - 1)
            End If

            With lstView.Items
                s = .Add(aIndex(i, 0))
                s.SubItems.Add(aIndex(i, 1))
                s.SubItems.Add(aIndex(i, 2))
                s.SubItems.Add(aIndex(i, 3))
            End With

        Next

        lstView.EndUpdate()

        project = DordanorPage.Project
        inst = DordanorPage.Inst
        page = DordanorPage.Page

        txtProjekt.Text = project

        txtAnlage.Text = inst
        txtSeite.Text = page


        If Err.Number Then
            MsgBox(Err.Description & ": ecscad.Page")
            Err.Clear()
            dordanorGetIndex = False
            Exit Function
        Else ' no error
            dordanorGetIndex = True
        End If

    End Function


    Private Sub btnCheckSeite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSeite.Click
        ' The checks run in order of dependency: the application, then the project, then the page,
        ' and each later step runs only if the earlier one succeeded.
        If Me.DordanorStartCheck = True Then
            If Me.dordanorCheckProjOpen = True Then
                Me.dordanorCheckPageOpen()
            End If
        End If

    End Sub



    ''' <summary>
    ''' Can be called from any thread: off the UI thread it calls itself again on the form's thread
    ''' through SetTextCallback, then sets the text there.
    ''' </summary>
    Private Sub SetTextProject(ByVal [text] As String)
        If Me.txtProjekt.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetTextProject)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.txtProjekt.Text = [text]
        End If
    End Sub

    ''' <summary>
    ''' Same thread marshalling as SetTextProject, for the plant text box.
    ''' </summary>
    Private Sub SetTextAnlage(ByVal [text] As String)
        If Me.txtAnlage.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetTextAnlage)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.txtAnlage.Text = [text]
        End If
    End Sub

    ''' <summary>
    ''' Same thread marshalling as SetTextProject, for the page text box.
    ''' </summary>
    Private Sub SetTextSeite(ByVal [text] As String)
        If Me.txtSeite.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetTextSeite)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.txtSeite.Text = [text]
        End If
    End Sub

    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        Config.Show()
        Config.Activate()
    End Sub

    Private Sub dordanor_Index_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.Icon
        Call load_Config()

    End Sub

    ''' <summary>
    ''' Rows 0 to 3 of iIndex come from the settings numbered 1 to 4. A value of 0 leaves that cell
    ''' out of both reading and writing.
    ''' </summary>
    Public Sub load_Config()

        strName.Text = My.Settings.Kurzzeichen
        ' The date field defaults to today's date and can be edited before an entry is added.
        strDatum.Text = Date.Now.Date
        bSortOrder = My.Settings.insert_order
        iIndex(0, 0) = My.Settings.Index1
        iIndex(1, 0) = My.Settings.Index2
        iIndex(2, 0) = My.Settings.Index3
        iIndex(3, 0) = My.Settings.Index4

        iIndex(0, 1) = My.Settings.Datum1
        iIndex(1, 1) = My.Settings.Datum2
        iIndex(2, 1) = My.Settings.Datum3
        iIndex(3, 1) = My.Settings.Datum4

        iIndex(0, 2) = My.Settings.Name1
        iIndex(1, 2) = My.Settings.Name2
        iIndex(2, 2) = My.Settings.Name3
        iIndex(3, 2) = My.Settings.Name4

        iIndex(0, 3) = My.Settings.Text1
        iIndex(1, 3) = My.Settings.Text2
        iIndex(2, 3) = My.Settings.Text3
        iIndex(3, 3) = My.Settings.Text4

        lblÜberschrift1.Text = My.Settings.Ueberschrift1
        lblÜberschrift2.Text = My.Settings.Ueberschrift2
        lblÜberschrift3.Text = My.Settings.Ueberschrift3
        lblÜberschrift4.Text = My.Settings.Ueberschrift4

        ' The headings are applied both to the labels and to the list columns, so the two always
        ' match.
        lstView.Columns(0).Text = My.Settings.Ueberschrift1
        lstView.Columns(1).Text = My.Settings.Ueberschrift2
        lstView.Columns(2).Text = My.Settings.Ueberschrift3
        lstView.Columns(3).Text = My.Settings.Ueberschrift4


    End Sub

    ''' <summary>
    ''' Checking for a blank index first avoids any COM call. dordanorGetIndex must succeed before
    ''' addIndexFirst runs, because it supplies the page object and aIndex.
    ''' </summary>
    Private Sub btnAddIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddIndex.Click
        If String.IsNullOrWhiteSpace(strIndex.Text) Then
            MsgBox("Kein Index im Feld ""Index"" eingetragen!", MsgBoxStyle.Critical, "Fehler")
            Exit Sub
        End If
        If (Me.DordanorStartCheck = True) Then
            If (Me.dordanorCheckProjOpen = True) Then
                If (Me.dordanorGetIndex() = True) Then
                    addIndexFirst()
                End If
            End If
        End If
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        About.Show()
        About.Activate()
    End Sub

    ''' <summary>
    ''' Returns the first row whose given column is blank in aIndex, or -1 when rows 0..MaxLines are
    ''' all filled. A negative MaxLines means all rows.
    ''' </summary>
    Private Function findEmptyRow(ByRef Index As Array, ByVal field As Integer, Optional ByVal MaxLines As Integer = -1) As Integer
        Dim j As Integer = -1
        ' MaxLines is clamped to the last row; for aIndex both -1 and 7 become 3.
        If MaxLines < 0 Or MaxLines > UBound(Index, 1) Then MaxLines = UBound(Index, 1)
        If field >= LBound(Index, 2) Or field <= UBound(Index, 2) Then
            For k As Integer = LBound(Index, 1) To MaxLines
                If String.IsNullOrWhiteSpace(aIndex(k, field)) Then
                    j = k
                    Exit For
                End If
            Next
        End If

        Return j
    End Function

    ''' <summary>
    ''' Returns the first row up to MaxLines whose first column equals str in a case-sensitive
    ''' comparison, or -1. The first column is compared whatever field is given.
    ''' </summary>
    Private Function findRowWithEntry(ByVal str As String, ByRef Index As Array, ByVal field As Integer, Optional ByVal MaxLines As Integer = -1) As Integer
        Dim j As Integer = -1
        If MaxLines < 0 Or MaxLines > UBound(Index, 1) Then MaxLines = UBound(Index, 1)
        If field >= LBound(Index, 2) Or field <= UBound(Index, 2) Then
            For k As Integer = LBound(Index, 1) To MaxLines
                If String.Compare(Index(k, 0), str) = 0 Then
                    j = k
                    Exit For
                End If
            Next
        End If

        Return j
    End Function

    Private Sub addIndexFirst()
        Dim iRowAt As Integer
        Dim iReturn As Long
        Dim iEmptyRow As Integer
        Dim i As Integer
        Dim iStartIndex As Integer
        Dim inextIndex As Integer
        Dim MaxLines As Integer

        ' The setting counts rows; the code works with the last row number, kept within the rows
        ' of aIndex, so a setting of 0 counts as 1.
        MaxLines = Math.Min(Math.Max(My.Settings.MaxLines - 1, 0), UBound(aIndex, 1))
        inextIndex = -1

        DordanorPage.GetActive
        ' An existing row with the same index is overwritten in place rather than added again.
        iRowAt = findRowWithEntry(strIndex.Text, aIndex, 0, MaxLines)
        iEmptyRow = findEmptyRow(aIndex, 0, MaxLines)

        If iRowAt >= 0 Then
            addLine(iRowAt, strIndex.Text, strDatum.Text, strName.Text, strText.Text)
        Else
            ' Insert at the top: the new entry goes to row 0 and rows 0 to MaxLines-1 each move
            ' down one.
            If bSortOrder = True Then
                inextIndex = -1
                iStartIndex = 0

                addLine(iStartIndex, strIndex.Text, strDatum.Text, strName.Text, strText.Text)
                For i = 1 To MaxLines
                    ' addLine writes only to the page, so aIndex still holds the old values and
                    ' each row takes the one before it. With MaxLines 2 and rows A, B, C, the page
                    ' becomes X, A, B and C is dropped.
                    addLine(i, aIndex(i + inextIndex, 0), aIndex(i + inextIndex, 1), aIndex(i + inextIndex, 2), aIndex(i + inextIndex, 3))
                Next i
            Else
                inextIndex = 1
                iStartIndex = iEmptyRow
                ' Append mode: the first row with a blank index takes the entry, and no other row
                ' changes.
                If iEmptyRow >= 0 Then
                    addLine(iStartIndex, strIndex.Text, strDatum.Text, strName.Text, strText.Text)
                Else
                    iStartIndex = MaxLines
                    addLine(iStartIndex, strIndex.Text, strDatum.Text, strName.Text, strText.Text)
                    ' All rows are full: the new entry goes to the last row and the others move
                    ' up. With MaxLines 2, rows A, B, C become B, C, X and A is dropped.
                    For i = 0 To iStartIndex - 1
                        addLine(i, aIndex(i + inextIndex, 0), aIndex(i + inextIndex, 1), aIndex(i + inextIndex, 2), aIndex(i + inextIndex, 3))
                    Next i
                End If
            End If
        End If

        ' Modify commits the SetDesc changes to the page; a nonzero return is shown as an error
        ' code.
        iReturn = DordanorPage.Modify
        If iReturn <> 0 Then
            MsgBox("Error Page Modify: " & iReturn.ToString, 0)
        End If

        ' Reading the page again brings aIndex and the list view in line with what was written.
        dordanorGetIndex()
    End Sub

    ''' <summary>
    ''' Writes one row's four values to the description slots mapped by iIndex, skipping any column
    ''' whose slot is 0; aIndex itself is not changed.
    ''' </summary>
    Private Sub addLine(i As Integer, sIndex As String, sDatum As String, sName As String, sText As String)
        If iIndex(i, 0) > 0 Then
            DordanorPage.SetDesc(Convert.ToInt16(iIndex(i, 0) - 1), sIndex)
        End If
        If iIndex(i, 1) > 0 Then
            DordanorPage.SetDesc(Convert.ToInt16(iIndex(i, 1) - 1), sDatum)
        End If
        If iIndex(i, 2) > 0 Then
            DordanorPage.SetDesc(Convert.ToInt16(iIndex(i, 2) - 1), sName)
        End If
        If iIndex(i, 3) > 0 Then
            DordanorPage.SetDesc(Convert.ToInt16(iIndex(i, 3) - 1), sText)
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim docpath As String
        ' The help file is looked up relative to the program's own folder.
        docpath = My.Application.Info.DirectoryPath & "\Doku\Index Assistent.pdf"
        Try
            ' Opening the PDF relies on the program associated with that file type; any failure
            ' shows the path that was tried.
            System.Diagnostics.Process.Start(docpath)
        Catch ex As Exception
            MessageBox.Show("Es ist kein PDF Reader installiert oder die Hilfedatei wurde nicht gefunden." & vbNewLine & docpath)
        End Try

    End Sub


End Class
