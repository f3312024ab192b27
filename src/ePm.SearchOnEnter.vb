' Runs a library search when Enter is pressed in the search box. It copies matching rows of
' LibraryDataGridView into a fresh DataTable, which then becomes the data source of iPDataGrid.
' The query is folded once: lowercased, decomposed to Unicode Form D, and stripped of non-spacing
' marks. Each library row's searched fields are folded the same way, and a row is kept when a
' folded field contains the folded query. The five radio-button branches repeat the same table
' layout, folding loop, grid binding and status update, and differ only in which cells are folded
' and tested. The wait cursor set at the start is put back at the end of the handler.
Imports System.Text

Partial Public Class ePm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches LibraryDataGridView when Enter is pressed and shows the matches in
    ''' iPDataGrid. The first checked radio button among All, Name, Artist, Album and Genre picks
    ''' the fields searched, and if none is checked nothing is searched. Query and fields are
    ''' lowercased and stripped of accents before a substring test.
    ''' </summary>
    Private Sub SLTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SLTextBox.KeyDown

        ' The wait cursor is set for every key that reaches the text box, not only Enter. Other
        ' keys fall straight through to the reset at the end of the handler, so they show it only
        ' for a moment.
        Me.Cursor = Cursors.WaitCursor

        ' Only Enter starts a search. e.Handled is left unchanged here.
        If e.KeyCode = Keys.Enter Then
            ' In Visual Basic, comparing a string with vbNullString using = treats Nothing and an
            ' empty string as equal. An empty box therefore skips the search and leaves the grid,
            ' the item count label and NoResultsLabel showing the previous results.
            If SLTextBox.Text = vbNullString Then
            Else

#Region "ALL RADIO BUTTON"

                ' All mode tests Name, Artist, Album and Genre but never Time or Location. A row
                ' matches if any one of the four contains the query.
                If AllRadio.Checked = True Then

                    ' A new table is built for every search, so results never pile up across
                    ' searches. Its six columns hold text copied from the library cells.
                    Dim dt As New DataTable
                    'code for column names
                    dt.Columns.Add("Name", Type.GetType("System.String"), "")
                    ' The order of these columns fixes the positional argument order of
                    ' dt.Rows.Add below: Name, Time, Artist, Album, Genre, Location.
                    dt.Columns.Add("Time", Type.GetType("System.String"), "")
                    dt.Columns.Add("Artist", Type.GetType("System.String"), "")
                    dt.Columns.Add("Album", Type.GetType("System.String"), "")
                    dt.Columns.Add("Genre", Type.GetType("System.String"), "")
                    ' Location is carried in each result row even though the grid hides it later.
                    dt.Columns.Add("Location", Type.GetType("System.String"), "")
                    'code to get inputstring and remove diacritics
                    Dim inputString As String = SLTextBox.Text
                    ' ToLower uses the current culture's casing rules. Form D then splits an
                    ' accented letter into its base letter plus combining marks, which the loop
                    ' below drops. For example, Café becomes café, then c, a, f, e plus a
                    ' combining acute accent, and finally cafe.
                    Dim strFormD As [String] = inputString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                    ' Each string gets its own StringBuilder, so no characters carry over between
                    ' the query and the fields.
                    Dim sb As StringBuilder = New StringBuilder()
                    ' The loop walks UTF-16 chars one at a time. Only chars in the NonSpacingMark
                    ' category are dropped, so letters, digits, spaces and punctuation stay in the
                    ' query.
                    For i As Integer = 0 To strFormD.Length - 1
                        Dim uc As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strFormD(i))
                        If uc <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                            sb.Append(strFormD(i))
                        End If
                    Next i
                    ' SearchStr can be empty even when the box is not, for example when the text
                    ' is made only of combining marks. In that case the row loop adds nothing and
                    ' the grid ends up showing no results.
                    Dim SearchStr As String = sb.ToString()

                    'begin loop here
                    For Each row In LibraryDataGridView.Rows
                        ' The four searched fields are read as text for every row, match or not.
                        ' Time and Location are read only for rows that match.
                        Dim trackName As String = row.Cells("Name").Value.ToString
                        Dim artist As String = row.Cells("Artist").Value.ToString
                        Dim album As String = row.Cells("Album").Value.ToString
                        Dim genre As String = row.Cells("Genre").Value.ToString
                        'removes values from namestring
                        Dim nameString As String = trackName
                        ' Each field is folded exactly like the query, so both sides of the
                        ' Contains test use the same lowercase, accent-free form. Folding only one
                        ' side would make accented titles miss unaccented queries.
                        Dim strnameFormD As [String] = nameString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbname As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To strnameFormD.Length - 1
                            Dim namechar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strnameFormD(i))
                            If namechar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbname.Append(strnameFormD(i))
                            End If
                        Next i
                        'removes values from albumstring
                        Dim albumString As String = album
                        ' Album goes through the same three folding steps as the name.
                        Dim stralbumFormD As [String] = albumString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbalbum As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To stralbumFormD.Length - 1
                            Dim albumchar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(stralbumFormD(i))
                            If albumchar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbalbum.Append(stralbumFormD(i))
                            End If
                        Next i
                        'removes values from artiststring
                        Dim artistString As String = artist
                        ' Artist is folded the same way, so a query of renee finds an artist
                        ' stored as Renée.
                        Dim strArtistFormD As [String] = artistString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbartist As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To strArtistFormD.Length - 1
                            Dim artistChar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strArtistFormD(i))
                            If artistChar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbartist.Append(strArtistFormD(i))
                            End If
                        Next i
                        'removes values from genrestring
                        Dim genreString As String = genre
                        ' Genre is the last of the four fields folded in All mode.
                        Dim strGenreFormD As [String] = genreString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbgenre As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To strGenreFormD.Length - 1
                            Dim genreChar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strGenreFormD(i))
                            If genreChar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbgenre.Append(strGenreFormD(i))
                            End If
                        Next i

                        ' The folded strings are used only for matching. The table receives the
                        ' untouched cell values, so results keep their original case and accents.
                        Dim CleanupName As String = sbname.ToString()
                        Dim CleanupAlbum As String = sbalbum.ToString()
                        Dim CleanupArtist As String = sbartist.ToString()
                        Dim CleanupGenre As String = sbgenre.ToString()

                        'runs the search
                        If SearchStr = "" Then
                        Else
                            ' String.Contains is an ordinal, case-sensitive test, which is why
                            ' both sides were lowercased first. Or evaluates all four Contains
                            ' calls even after one succeeds, and a hit in any number of fields
                            ' still adds the row just once. Example: the query BEYONCE folds to
                            ' beyonce and matches a genre, album, name or artist folded to the
                            ' same text.
                            If CleanupName.Contains(SearchStr) Or CleanupAlbum.Contains(SearchStr) Or CleanupArtist.Contains(SearchStr) Or CleanupGenre.Contains(SearchStr) Then
                                ' The cells are read again here in raw form rather than reusing
                                ' the folded strings.
                                Dim pulledName As String = row.Cells("Name").Value.ToString
                                Dim pulledTime As String = row.Cells("Time").Value.ToString
                                Dim pulledArtist As String = row.Cells("Artist").Value.ToString
                                Dim pulledAlbum As String = row.Cells("Album").Value.ToString
                                Dim pulledGenre As String = row.Cells("Genre").Value.ToString
                                Dim pulledLocation As String = row.Cells("Location").Value.ToString
                                ' Values go in by position, so they must follow the column order
                                ' set when dt was built.
                                dt.Rows.Add(pulledName, pulledTime, pulledArtist, pulledAlbum, pulledGenre, pulledLocation)
                            End If

                        End If

                    Next

                    'transfers to the grid
                    With iPDataGrid

                        ' This block runs once the row loop is done, so an empty library
                        ' also clears the previous results.
                        .DataSource = dt
                        ' These lookups by name rely on the grid having columns named after dt's
                        ' columns once DataSource is set. Renaming a column in dt would make them
                        ' fail.
                        .Columns("Name").Width = 300
                        .Columns("Genre").Width = 75
                        ' Time and Location stay in the bound table but are hidden from view.
                        .Columns("Time").Visible = False
                        .Columns("Location").Visible = False

                    End With

                    ' The count is read from the grid after binding. For example, three matching
                    ' rows give the text 3 Items.
                    SToolStripLabel.Text = iPDataGrid.RowCount & " Items"

                    'clears selections on the grid
                    iPDataGrid.ClearSelection()

                    ' NoResultsLabel is set both ways, so a label shown by an earlier empty search
                    ' is hidden again when this one finds rows.
                    If iPDataGrid.RowCount = 0 Then
                        NoResultsLabel.Visible = True
                    Else
                        NoResultsLabel.Visible = False
                    End If

                Else

#End Region

#Region "NAME RADIO BUTTON"

                ' Name mode reads and folds only the Name cell of each row. The other five cells
                ' are read only for rows that pass the test.
                If SRadio.Checked = True Then

                    Dim dt As New DataTable
                    'code for column names
                    dt.Columns.Add("Name", Type.GetType("System.String"), "")
                    dt.Columns.Add("Time", Type.GetType("System.String"), "")
                    dt.Columns.Add("Artist", Type.GetType("System.String"), "")
                    dt.Columns.Add("Album", Type.GetType("System.String"), "")
                    dt.Columns.Add("Genre", Type.GetType("System.String"), "")
                    dt.Columns.Add("Location", Type.GetType("System.String"), "")
                    'code to get inputstring and remove diacritics
                    Dim inputString As String = SLTextBox.Text
                    Dim strFormD As [String] = inputString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                    Dim sb As StringBuilder = New StringBuilder()
                    For i As Integer = 0 To strFormD.Length - 1
                        Dim uc As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strFormD(i))
                        If uc <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                            sb.Append(strFormD(i))
                        End If
                    Next i
                    Dim SearchStr As String = sb.ToString()

                    'begin loop here
                    For Each row In LibraryDataGridView.Rows
                        ' Only one field is folded per row here, so this mode does a quarter of
                        ' the folding work of All mode.
                        Dim trackName As String = row.Cells("Name").Value.ToString
                        'removes values from namestring
                        Dim nameString As String = trackName
                        Dim strnameFormD As [String] = nameString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbname As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To strnameFormD.Length - 1
                            Dim namechar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strnameFormD(i))
                            If namechar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbname.Append(strnameFormD(i))
                            End If
                        Next i

                        Dim CleanupName As String = sbname.ToString()

                        'runs the search
                        If SearchStr = "" Then
                        Else
                            ' A name matches when its folded text contains the folded query
                            ' anywhere. For example, the query love matches both Lovesong and
                            ' Glove.
                            If CleanupName.Contains(SearchStr) Then
                                Dim pulledName As String = row.Cells("Name").Value.ToString
                                Dim pulledTime As String = row.Cells("Time").Value.ToString
                                Dim pulledArtist As String = row.Cells("Artist").Value.ToString
                                Dim pulledAlbum As String = row.Cells("Album").Value.ToString
                                Dim pulledGenre As String = row.Cells("Genre").Value.ToString
                                Dim pulledLocation As String = row.Cells("Location").Value.ToString
                                ' The row is copied with all six values, so Name mode results look
                                ' the same as All mode results.
                                dt.Rows.Add(pulledName, pulledTime, pulledArtist, pulledAlbum, pulledGenre, pulledLocation)
                            End If
                        End If

                    Next

                    'transfers to the grid
                    With iPDataGrid

                        ' Same binding, sizing and status steps as the All search.
                        .DataSource = dt
                        .Columns("Name").Width = 300
                        .Columns("Genre").Width = 75
                        .Columns("Time").Visible = False
                        .Columns("Location").Visible = False

                    End With

                    ' The count reflects only the rows whose Name matched.
                    SToolStripLabel.Text = iPDataGrid.RowCount & " Items"

                    'clears selections on the grid
                    iPDataGrid.ClearSelection()

                    If iPDataGrid.RowCount = 0 Then
                        NoResultsLabel.Visible = True
                    Else
                        NoResultsLabel.Visible = False
                    End If

                Else

#End Region

#Region "ARTIST RADIO BUTTON"

                ' Artist mode tests only the Artist cell. Name, Album and Genre play no part in
                ' matching here.
                If ARRadio.Checked = True Then

                    Dim dt As New DataTable
                    'code for column names
                    dt.Columns.Add("Name", Type.GetType("System.String"), "")
                    dt.Columns.Add("Time", Type.GetType("System.String"), "")
                    dt.Columns.Add("Artist", Type.GetType("System.String"), "")
                    dt.Columns.Add("Album", Type.GetType("System.String"), "")
                    dt.Columns.Add("Genre", Type.GetType("System.String"), "")
                    dt.Columns.Add("Location", Type.GetType("System.String"), "")
                    'code to get inputstring and remove diacritics
                    Dim inputString As String = SLTextBox.Text
                    Dim strFormD As [String] = inputString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                    Dim sb As StringBuilder = New StringBuilder()
                    For i As Integer = 0 To strFormD.Length - 1
                        Dim uc As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strFormD(i))
                        If uc <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                            sb.Append(strFormD(i))
                        End If
                    Next i
                    Dim SearchStr As String = sb.ToString()

                    'begin loop here
                    For Each row In LibraryDataGridView.Rows

                        ' Artist is read and folded for every row, whether or not it ends up
                        ' matching.
                        Dim artist As String = row.Cells("Artist").Value.ToString
                        'removes values from artiststring
                        Dim artistString As String = artist
                        Dim strArtistFormD As [String] = artistString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbArtist As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To strArtistFormD.Length - 1
                            Dim ArtistChar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strArtistFormD(i))
                            If ArtistChar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbArtist.Append(strArtistFormD(i))
                            End If
                        Next i
                        Dim CleanupArtist As String = sbArtist.ToString()

                        'runs the search
                        If SearchStr = "" Then
                        Else


                            ' This is a substring test on the folded artist, so a partial query
                            ' such as ren finds an artist stored as Renée, folded to renee.
                            If CleanupArtist.Contains(SearchStr) Then
                                Dim pulledName As String = row.Cells("Name").Value.ToString
                                Dim pulledTime As String = row.Cells("Time").Value.ToString
                                Dim pulledArtist As String = row.Cells("Artist").Value.ToString
                                Dim pulledAlbum As String = row.Cells("Album").Value.ToString
                                Dim pulledGenre As String = row.Cells("Genre").Value.ToString
                                Dim pulledLocation As String = row.Cells("Location").Value.ToString
                                dt.Rows.Add(pulledName, pulledTime, pulledArtist, pulledAlbum, pulledGenre, pulledLocation)
                            End If

                        End If

                    Next

                    'transfers to the grid
                    With iPDataGrid

                        ' Binding the new table replaces whatever the previous search left in the
                        ' grid.
                        .DataSource = dt
                        .Columns("Name").Width = 300
                        .Columns("Genre").Width = 75
                        .Columns("Time").Visible = False
                        .Columns("Location").Visible = False

                    End With

                    SToolStripLabel.Text = iPDataGrid.RowCount & " Items"

                    'clears selections on the grid
                    iPDataGrid.ClearSelection()

                    If iPDataGrid.RowCount = 0 Then
                        NoResultsLabel.Visible = True
                    Else
                        NoResultsLabel.Visible = False
                    End If

                Else

#End Region

#Region "ALBUM RADIO BUTTON"

                ' Album mode tests only the Album cell.
                If ALRadio.Checked = True Then

                    'ALBUM RADIOBUTTON RADIOBUTTON CODE
                    Dim dt As New DataTable
                    'code for column names
                    dt.Columns.Add("Name", Type.GetType("System.String"), "")
                    dt.Columns.Add("Time", Type.GetType("System.String"), "")
                    dt.Columns.Add("Artist", Type.GetType("System.String"), "")
                    dt.Columns.Add("Album", Type.GetType("System.String"), "")
                    dt.Columns.Add("Genre", Type.GetType("System.String"), "")
                    dt.Columns.Add("Location", Type.GetType("System.String"), "")
                    'code to get inputstring and remove diacritics
                    Dim inputString As String = SLTextBox.Text
                    Dim strFormD As [String] = inputString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                    Dim sb As StringBuilder = New StringBuilder()
                    For i As Integer = 0 To strFormD.Length - 1
                        Dim uc As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strFormD(i))
                        If uc <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                            sb.Append(strFormD(i))
                        End If
                    Next i
                    Dim SearchStr As String = sb.ToString()

                    'begin loop here
                    For Each row In LibraryDataGridView.Rows

                        ' The album text is folded once per row, before the empty-query check.
                        Dim album As String = row.Cells("Album").Value.ToString
                        'removes values from albumstring
                        Dim albumString As String = album
                        Dim stralbumFormD As [String] = albumString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbalbum As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To stralbumFormD.Length - 1
                            Dim albumchar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(stralbumFormD(i))
                            If albumchar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbalbum.Append(stralbumFormD(i))
                            End If
                        Next i
                        Dim CleanupAlbum As String = sbalbum.ToString()

                        'runs the search
                        If SearchStr = "" Then
                        Else


                            ' An album stored as Noël folds to noel, so the queries noel, NOEL and
                            ' Noël all find it.
                            If CleanupAlbum.Contains(SearchStr) Then
                                Dim pulledName As String = row.Cells("Name").Value.ToString
                                Dim pulledTime As String = row.Cells("Time").Value.ToString
                                Dim pulledArtist As String = row.Cells("Artist").Value.ToString
                                Dim pulledAlbum As String = row.Cells("Album").Value.ToString
                                Dim pulledGenre As String = row.Cells("Genre").Value.ToString
                                Dim pulledLocation As String = row.Cells("Location").Value.ToString
                                dt.Rows.Add(pulledName, pulledTime, pulledArtist, pulledAlbum, pulledGenre, pulledLocation)
                            End If

                        End If

                    Next

                    'transfers to the grid
                    With iPDataGrid

                        ' Widths and hidden columns are set again after this binding, as they are
                        ' after every search.
                        .DataSource = dt
                        .Columns("Name").Width = 300
                        .Columns("Genre").Width = 75
                        .Columns("Time").Visible = False
                        .Columns("Location").Visible = False

                    End With

                    SToolStripLabel.Text = iPDataGrid.RowCount & " Items"

                    'clears selections on the grid
                    iPDataGrid.ClearSelection()


                    If iPDataGrid.RowCount = 0 Then
                        NoResultsLabel.Visible = True
                    Else
                        NoResultsLabel.Visible = False
                    End If

                Else

#End Region

#Region "GENRE RADIO BUTTON"

                ' Genre mode is the last link in the Else chain. When none of the five buttons is
                ' checked, the handler skips to the end and the grid is left unchanged.
                If GRadio.Checked = True Then

                    'GENRE RADIOBUTTON RADIOBUTTON CODE
                    Dim dt As New DataTable
                    'code for column names
                    dt.Columns.Add("Name", Type.GetType("System.String"), "")
                    dt.Columns.Add("Time", Type.GetType("System.String"), "")
                    dt.Columns.Add("Artist", Type.GetType("System.String"), "")
                    dt.Columns.Add("Album", Type.GetType("System.String"), "")
                    dt.Columns.Add("Genre", Type.GetType("System.String"), "")
                    dt.Columns.Add("Location", Type.GetType("System.String"), "")
                    'code to get inputstring and remove diacritics
                    Dim inputString As String = SLTextBox.Text
                    Dim strFormD As [String] = inputString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                    Dim sb As StringBuilder = New StringBuilder()
                    For i As Integer = 0 To strFormD.Length - 1
                        Dim uc As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strFormD(i))
                        If uc <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                            sb.Append(strFormD(i))
                        End If
                    Next i
                    Dim SearchStr As String = sb.ToString()

                    'begin loop here
                    For Each row In LibraryDataGridView.Rows

                        ' The genre cell is read for every row. The other cells are read only
                        ' after a match.
                        Dim genre As String = row.Cells("Genre").Value.ToString
                        'removes values from genrestring
                        Dim genreString As String = genre
                        Dim strGenreFormD As [String] = genreString.ToLower().Normalize(System.Text.NormalizationForm.FormD)
                        Dim sbgenre As StringBuilder = New StringBuilder()
                        For i As Integer = 0 To strGenreFormD.Length - 1
                            Dim genreChar As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(strGenreFormD(i))
                            If genreChar <> System.Globalization.UnicodeCategory.NonSpacingMark Then
                                sbgenre.Append(strGenreFormD(i))
                            End If
                        Next i
                        Dim CleanupGenre As String = sbgenre.ToString()

                        'runs the search
                        If SearchStr = "" Then
                        Else


                            ' A genre matches on substring, so the query rock matches both Rock
                            ' and Punk Rock.
                            If CleanupGenre.Contains(SearchStr) Then
                                Dim pulledName As String = row.Cells("Name").Value.ToString
                                Dim pulledTime As String = row.Cells("Time").Value.ToString
                                Dim pulledArtist As String = row.Cells("Artist").Value.ToString
                                Dim pulledAlbum As String = row.Cells("Album").Value.ToString
                                Dim pulledGenre As String = row.Cells("Genre").Value.ToString
                                Dim pulledLocation As String = row.Cells("Location").Value.ToString
                                dt.Rows.Add(pulledName, pulledTime, pulledArtist, pulledAlbum, pulledGenre, pulledLocation)
                            End If

                        End If

                    Next

                    'transfers to the grid
                    With iPDataGrid

                        ' Each genre search binds its own new table, just like the other modes.
                        .DataSource = dt
                        .Columns("Name").Width = 300
                        .Columns("Genre").Width = 75
                        .Columns("Time").Visible = False
                        .Columns("Location").Visible = False

                    End With

                    ' The label text is built from the grid's row count after binding, the same
                    ' way as in the other modes.
                    SToolStripLabel.Text = iPDataGrid.RowCount & " Items"

                    'clears selections on the grid
                    iPDataGrid.ClearSelection()

                    If iPDataGrid.RowCount = 0 Then
                        NoResultsLabel.Visible = True
                    Else
                        NoResultsLabel.Visible = False
                    End If

                End If

                End If

                End If

                End If

#End Region

                End If
            End If
        End If

        ' This runs after every key press, including non-Enter keys and skipped searches, putting
        ' back the cursor set at the start.
        Me.Cursor = Cursors.Default

    End Sub

End Class
