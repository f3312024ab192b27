' Filters the library grid into the results grid by a search that ignores case and accents, over
' the Name, Artist, Album and Genre fields or over one of them, chosen by radio buttons. Each
' branch builds a new six-column string table. It folds the search text and each library field the
' same way: lowercase, Unicode FormD decomposition, then dropping every non-spacing mark. Each
' library row whose folded field contains the folded text is copied into the table. The table is
' then bound to iPDataGrid, and the same column widths, hidden columns, item count and no-results
' label are applied. A wait cursor covers the whole search.
Imports System.Windows.Forms

Partial Public Class ePm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the radio buttons in a fixed order: All, then S, AR, AL, G. Only the first checked
    ''' one runs. If none is checked, nothing changes except the cursor.
    ''' </summary>
    Private Sub GoButton_Click(sender As System.Object, e As System.EventArgs) Handles GoButton.Click
        ' The wait cursor is reset only by the last statement of the handler, which runs after
        ' whichever branch was taken, including the empty branches.
        Me.Cursor = Cursors.WaitCursor
        ' In Visual Basic, a string compared to Nothing with = counts as an empty string. A blank
        ' box therefore skips every branch and leaves the previous results, count and no-results
        ' label as they were.
        If SLTextBox.Text = Nothing Then

        ElseIf AllRadio.Checked Then
            ' A new table for each search means the results replace the earlier ones instead of
            ' adding to them. Its column names are the ones later looked up on iPDataGrid, so any
            ' renaming must be made in both places.
            Dim sdt As New DataTable
            ' All six columns are strings, so Time keeps whatever text the library cell produced
            ' through ToString.
            sdt.Columns.Add("Name", System.Type.GetType("System.String"))
            sdt.Columns.Add("Time", System.Type.GetType("System.String"))
            sdt.Columns.Add("Artist", System.Type.GetType("System.String"))
            sdt.Columns.Add("Album", System.Type.GetType("System.String"))
            sdt.Columns.Add("Genre", System.Type.GetType("System.String"))
            sdt.Columns.Add("Location", System.Type.GetType("System.String"))

            Dim LookFor As String = SLTextBox.Text
            ' Folding step one: lowercase, then FormD splits each accented letter into a base
            ' letter plus combining marks. For example, "Beyoncé" becomes "beyonce" followed by a
            ' combining acute accent.
            Dim lookFor_Simplified As String = LCase(LookFor).Normalize(System.Text.NormalizationForm.FormD)
            Dim sbLookFor As New System.Text.StringBuilder
            For i As Integer = 0 To lookFor_Simplified.Length - 1
                Dim c As Char = lookFor_Simplified.Chars(i)
                ' Combining accents have the category NonSpacingMark and are skipped here. After
                ' the loop, "Beyoncé" is left as "beyonce", so typing "BEYONCE" or "beyoncé" finds
                ' it.
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                 <> Globalization.UnicodeCategory.NonSpacingMark Then
                    sbLookFor.Append(c)
                End If
            Next
            ' This folded text is what each row is compared with. Only this version is used from
            ' here on, never the raw text box value.
            Dim LookFor_Sanitized As String = sbLookFor.ToString

            ' Every row of the library grid is visited, and its four searchable cells are read as
            ' text through ToString.
            For Each Row In LibraryDataGridView.Rows
                Dim MatchItemName As String = Row.Cells("Name").Value.ToString
                Dim MatchItemArtist As String = Row.Cells("Artist").Value.ToString
                Dim MatchItemAlbum As String = Row.Cells("Album").Value.ToString
                Dim MatchItemGenre As String = Row.Cells("Genre").Value.ToString

                'name
                Dim MatchItemName_Simplified As String = LCase(MatchItemName).Normalize(System.Text.NormalizationForm.FormD)
                ' Each field is folded exactly like the search text. If only one side were folded,
                ' an accented title would no longer match an unaccented query.
                Dim sbMatchItemName As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemName_Simplified.Length - 1
                    Dim c As Char = MatchItemName_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemName.Append(c)
                    End If
                Next

                'artist
                Dim MatchItemArtist_Simplified As String = LCase(MatchItemArtist).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemArtist As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemArtist_Simplified.Length - 1
                    Dim c As Char = MatchItemArtist_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemArtist.Append(c)
                    End If
                Next

                'album
                Dim MatchItemAlbum_Simplified As String = LCase(MatchItemAlbum).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemAlbum As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemAlbum_Simplified.Length - 1
                    Dim c As Char = MatchItemAlbum_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemAlbum.Append(c)
                    End If
                Next

                'genre
                Dim MatchItemGenre_Simplified As String = LCase(MatchItemGenre).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemGenre As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemGenre_Simplified.Length - 1
                    Dim c As Char = MatchItemGenre_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemGenre.Append(c)
                    End If
                Next

                ' The four folded fields are compared with ordinal Contains, which is
                ' case-sensitive. Matching ignores case only because both sides were lowercased
                ' above.
                Dim matchItemName_Sanitized As String = sbMatchItemName.ToString
                Dim matchItemArtist_Sanitized As String = sbMatchItemArtist.ToString
                Dim matchItemAlbum_Sanitized As String = sbMatchItemAlbum.ToString
                Dim matchItemGenre_Sanitized As String = sbMatchItemGenre.ToString

                ' The folded text can be empty even though the box was not, for example when it
                ' held only combining marks. In that case no row is added, and the grid ends with
                ' zero items and the no-results label shown.
                If LookFor_Sanitized = "" Then

                ElseIf matchItemName_Sanitized.Contains(LookFor_Sanitized) _
                 Or matchItemArtist_Sanitized.Contains(LookFor_Sanitized) _
                 Or matchItemAlbum_Sanitized.Contains(LookFor_Sanitized) _
                 Or matchItemGenre_Sanitized.Contains(LookFor_Sanitized) _
                 Then
                    ' A match copies the original cell values, not the folded ones, so results
                    ' keep the library's own case and accents. Because the four tests are joined
                    ' with Or, a hit in any one field is enough.
                    Dim matchName As String = Row.Cells("Name").Value.ToString
                    Dim matchTime As String = Row.Cells("Time").Value.ToString
                    Dim matchArtist As String = Row.Cells("Artist").Value.ToString
                    Dim matchAlbum As String = Row.Cells("Album").Value.ToString
                    Dim matchGenre As String = Row.Cells("Genre").Value.ToString
                    Dim matchLocation As String = Row.Cells("Location").Value.ToString

                    ' The values are passed by position, so their order must stay Name, Time,
                    ' Artist, Album, Genre, Location, as the columns were added.
                    sdt.Rows.Add(matchName, matchTime, matchArtist, matchAlbum, matchGenre, matchLocation)
                End If

            Next

            ' The grid is rebound, restyled and recounted once the row loop is done, so an empty
            ' library also clears the previous results.
            iPDataGrid.DataSource = sdt
            ' These columns are the ones the grid generated from the bound table's column names.
            ' They exist only after the DataSource is assigned, which is why styling comes after
            ' binding.
            With iPDataGrid
                .Columns("Name").Width = 300
                .Columns("Genre").Width = 75
                ' Time and Location stay in the bound table for other code that reads the result
                ' rows. They are only hidden from view.
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With

            ' The status text shows the result count, for example "12 Items" after twelve matches.
            SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
            ' Clearing the selection after binding leaves no result row highlighted when the new
            ' results appear.
            iPDataGrid.ClearSelection()


            ' The label is shown only when the search produced no rows, and is hidden again on the
            ' next search that finds some.
            If iPDataGrid.RowCount = 0 Then
                NoResultsLabel.Visible = True
            Else
                NoResultsLabel.Visible = False
            End If

        ElseIf SRadio.Checked Then
            ' Name-only search. The table layout and folding are the same as in the all-fields
            ' branch, but only the Name cell is compared.
            Dim sdt As New DataTable
            sdt.Columns.Add("Name", System.Type.GetType("System.String"))
            sdt.Columns.Add("Time", System.Type.GetType("System.String"))
            sdt.Columns.Add("Artist", System.Type.GetType("System.String"))
            sdt.Columns.Add("Album", System.Type.GetType("System.String"))
            sdt.Columns.Add("Genre", System.Type.GetType("System.String"))
            sdt.Columns.Add("Location", System.Type.GetType("System.String"))

            Dim LookFor As String = SLTextBox.Text
            Dim lookFor_Simplified As String = LCase(LookFor).Normalize(System.Text.NormalizationForm.FormD)
            Dim sbLookFor As New System.Text.StringBuilder
            For i As Integer = 0 To lookFor_Simplified.Length - 1
                Dim c As Char = lookFor_Simplified.Chars(i)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                 <> Globalization.UnicodeCategory.NonSpacingMark Then
                    sbLookFor.Append(c)
                End If
            Next
            Dim LookFor_Sanitized As String = sbLookFor.ToString

            'row item matchers
            For Each Row In LibraryDataGridView.Rows
                ' Only Name is read and folded for every row. The other five cells are read only
                ' when a row matches.
                Dim MatchItemName As String = Row.Cells("Name").Value.ToString

                'name
                Dim MatchItemName_Simplified As String = LCase(MatchItemName).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemName As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemName_Simplified.Length - 1
                    Dim c As Char = MatchItemName_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemName.Append(c)
                    End If
                Next

                Dim matchItemName_Sanitized As String = sbMatchItemName.ToString

                ' As in the all-fields branch, empty folded text adds nothing, so the results grid
                ' is emptied.
                If LookFor_Sanitized = "" Then

                ElseIf matchItemName_Sanitized.Contains(LookFor_Sanitized) Then
                    ' The whole original row is copied, so the hidden Time and Location columns
                    ' are filled here too.
                    Dim matchName As String = Row.Cells("Name").Value.ToString
                    Dim matchTime As String = Row.Cells("Time").Value.ToString
                    Dim matchArtist As String = Row.Cells("Artist").Value.ToString
                    Dim matchAlbum As String = Row.Cells("Album").Value.ToString
                    Dim matchGenre As String = Row.Cells("Genre").Value.ToString
                    Dim matchLocation As String = Row.Cells("Location").Value.ToString

                    sdt.Rows.Add(matchName, matchTime, matchArtist, matchAlbum, matchGenre, matchLocation)

                End If

            Next

            ' Binding and styling must follow the loop, in the same order as in the other
            ' branches, because the column lookups need the generated columns.
            iPDataGrid.DataSource = sdt
            With iPDataGrid
                .Columns("Name").Width = 300
                .Columns("Genre").Width = 75
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With

            ' The count and the no-results state are recalculated from the newly bound grid and
            ' not carried over from an earlier search.
            SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
            iPDataGrid.ClearSelection()


            If iPDataGrid.RowCount = 0 Then
                NoResultsLabel.Visible = True
            Else
                NoResultsLabel.Visible = False
            End If

        ElseIf ARRadio.Checked Then
            ' Artist-only search. It has the same steps as the name branch, but the Artist cell is
            ' the only one folded and compared.
            Dim sdt As New DataTable
            sdt.Columns.Add("Name", System.Type.GetType("System.String"))
            sdt.Columns.Add("Time", System.Type.GetType("System.String"))
            sdt.Columns.Add("Artist", System.Type.GetType("System.String"))
            sdt.Columns.Add("Album", System.Type.GetType("System.String"))
            sdt.Columns.Add("Genre", System.Type.GetType("System.String"))
            sdt.Columns.Add("Location", System.Type.GetType("System.String"))

            Dim LookFor As String = SLTextBox.Text
            Dim lookFor_Simplified As String = LCase(LookFor).Normalize(System.Text.NormalizationForm.FormD)
            Dim sbLookFor As New System.Text.StringBuilder
            For i As Integer = 0 To lookFor_Simplified.Length - 1
                Dim c As Char = lookFor_Simplified.Chars(i)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                 <> Globalization.UnicodeCategory.NonSpacingMark Then
                    sbLookFor.Append(c)
                End If
            Next
            Dim LookFor_Sanitized As String = sbLookFor.ToString

            'row item matchers
            For Each Row In LibraryDataGridView.Rows
                ' The Artist cell is read for every row. The other cells are read only for rows
                ' whose folded artist contains the folded text.
                Dim MatchItemArtist As String = Row.Cells("Artist").Value.ToString

                'artist
                Dim MatchItemArtist_Simplified As String = LCase(MatchItemArtist).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemArtist As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemArtist_Simplified.Length - 1
                    Dim c As Char = MatchItemArtist_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemArtist.Append(c)
                    End If
                Next

                Dim matchItemArtist_Sanitized As String = sbMatchItemArtist.ToString

                ' Empty folded text matches nothing here too, so the grid ends empty and the
                ' no-results label appears.
                If LookFor_Sanitized = "" Then

                ElseIf matchItemArtist_Sanitized.Contains(LookFor_Sanitized) Then
                    Dim matchName As String = Row.Cells("Name").Value.ToString
                    Dim matchTime As String = Row.Cells("Time").Value.ToString
                    Dim matchArtist As String = Row.Cells("Artist").Value.ToString
                    Dim matchAlbum As String = Row.Cells("Album").Value.ToString
                    Dim matchGenre As String = Row.Cells("Genre").Value.ToString
                    Dim matchLocation As String = Row.Cells("Location").Value.ToString

                    sdt.Rows.Add(matchName, matchTime, matchArtist, matchAlbum, matchGenre, matchLocation)

                End If

            Next

            ' The new table replaces the earlier results, even when it has no rows.
            iPDataGrid.DataSource = sdt
            With iPDataGrid
                .Columns("Name").Width = 300
                .Columns("Genre").Width = 75
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With

            SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
            iPDataGrid.ClearSelection()


            If iPDataGrid.RowCount = 0 Then
                NoResultsLabel.Visible = True
            Else
                NoResultsLabel.Visible = False
            End If

        ElseIf ALRadio.Checked Then
            ' Album-only search. Only the Album cell is folded and compared, and the rest of the
            ' steps match the other single-field branches.
            Dim sdt As New DataTable
            sdt.Columns.Add("Name", System.Type.GetType("System.String"))
            sdt.Columns.Add("Time", System.Type.GetType("System.String"))
            sdt.Columns.Add("Artist", System.Type.GetType("System.String"))
            sdt.Columns.Add("Album", System.Type.GetType("System.String"))
            sdt.Columns.Add("Genre", System.Type.GetType("System.String"))
            sdt.Columns.Add("Location", System.Type.GetType("System.String"))

            Dim LookFor As String = SLTextBox.Text
            Dim lookFor_Simplified As String = LCase(LookFor).Normalize(System.Text.NormalizationForm.FormD)
            Dim sbLookFor As New System.Text.StringBuilder
            For i As Integer = 0 To lookFor_Simplified.Length - 1
                Dim c As Char = lookFor_Simplified.Chars(i)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                 <> Globalization.UnicodeCategory.NonSpacingMark Then
                    sbLookFor.Append(c)
                End If
            Next
            Dim LookFor_Sanitized As String = sbLookFor.ToString

            'row item matchers
            For Each Row In LibraryDataGridView.Rows
                ' The Album cell is read and folded for every row. A row is copied only when that
                ' folded album contains the folded text.
                Dim MatchItemAlbum As String = Row.Cells("Album").Value.ToString

                'album
                Dim MatchItemAlbum_Simplified As String = LCase(MatchItemAlbum).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemAlbum As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemAlbum_Simplified.Length - 1
                    Dim c As Char = MatchItemAlbum_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemAlbum.Append(c)
                    End If
                Next

                Dim matchItemAlbum_Sanitized As String = sbMatchItemAlbum.ToString

                ' The same empty-text rule as the other branches: no rows are added.
                If LookFor_Sanitized = "" Then

                ElseIf matchItemAlbum_Sanitized.Contains(LookFor_Sanitized) Then
                    Dim matchName As String = Row.Cells("Name").Value.ToString
                    Dim matchTime As String = Row.Cells("Time").Value.ToString
                    Dim matchArtist As String = Row.Cells("Artist").Value.ToString
                    Dim matchAlbum As String = Row.Cells("Album").Value.ToString
                    Dim matchGenre As String = Row.Cells("Genre").Value.ToString
                    Dim matchLocation As String = Row.Cells("Location").Value.ToString

                    sdt.Rows.Add(matchName, matchTime, matchArtist, matchAlbum, matchGenre, matchLocation)

                End If

            Next

            ' Binding, widths, hidden columns, count and no-results handling are the same as in
            ' the other branches, so the results look the same whichever field was searched.
            iPDataGrid.DataSource = sdt
            With iPDataGrid
                .Columns("Name").Width = 300
                .Columns("Genre").Width = 75
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With

            SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
            iPDataGrid.ClearSelection()


            If iPDataGrid.RowCount = 0 Then
                NoResultsLabel.Visible = True
            Else
                NoResultsLabel.Visible = False
            End If

        ElseIf GRadio.Checked Then
            ' Genre-only search. Only the Genre cell is folded and compared.
            Dim sdt As New DataTable
            sdt.Columns.Add("Name", System.Type.GetType("System.String"))
            sdt.Columns.Add("Time", System.Type.GetType("System.String"))
            sdt.Columns.Add("Artist", System.Type.GetType("System.String"))
            sdt.Columns.Add("Album", System.Type.GetType("System.String"))
            sdt.Columns.Add("Genre", System.Type.GetType("System.String"))
            sdt.Columns.Add("Location", System.Type.GetType("System.String"))

            Dim LookFor As String = SLTextBox.Text
            Dim lookFor_Simplified As String = LCase(LookFor).Normalize(System.Text.NormalizationForm.FormD)
            Dim sbLookFor As New System.Text.StringBuilder
            For i As Integer = 0 To lookFor_Simplified.Length - 1
                Dim c As Char = lookFor_Simplified.Chars(i)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                 <> Globalization.UnicodeCategory.NonSpacingMark Then
                    sbLookFor.Append(c)
                End If
            Next
            Dim LookFor_Sanitized As String = sbLookFor.ToString

            'row item matchers
            For Each Row In LibraryDataGridView.Rows
                ' The Genre cell is the only one read for every row. The remaining cells are read
                ' only when a row is copied.
                Dim MatchItemGenre As String = Row.Cells("Genre").Value.ToString

                'genre
                Dim MatchItemGenre_Simplified As String = LCase(MatchItemGenre).Normalize(System.Text.NormalizationForm.FormD)
                Dim sbMatchItemGenre As New System.Text.StringBuilder
                For i As Integer = 0 To MatchItemGenre_Simplified.Length - 1
                    Dim c As Char = MatchItemGenre_Simplified.Chars(i)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) _
                     <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sbMatchItemGenre.Append(c)
                    End If
                Next

                Dim matchItemGenre_Sanitized As String = sbMatchItemGenre.ToString

                ' Empty folded text adds nothing, leaving an empty results grid.
                If LookFor_Sanitized = "" Then

                ElseIf matchItemGenre_Sanitized.Contains(LookFor_Sanitized) Then
                    Dim matchName As String = Row.Cells("Name").Value.ToString
                    Dim matchTime As String = Row.Cells("Time").Value.ToString
                    Dim matchArtist As String = Row.Cells("Artist").Value.ToString
                    Dim matchAlbum As String = Row.Cells("Album").Value.ToString
                    Dim matchGenre As String = Row.Cells("Genre").Value.ToString
                    Dim matchLocation As String = Row.Cells("Location").Value.ToString

                    sdt.Rows.Add(matchName, matchTime, matchArtist, matchAlbum, matchGenre, matchLocation)
                End If

            Next

            ' Rebinding here replaces any earlier results with this genre search's table.
            iPDataGrid.DataSource = sdt
            With iPDataGrid
                .Columns("Name").Width = 300
                .Columns("Genre").Width = 75
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With

            ' The count is read from the newly bound grid, so it matches the number of genre
            ' matches added above.
            SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
            iPDataGrid.ClearSelection()

            ' The label is shown for zero matches and hidden otherwise, as in every other branch.
            If iPDataGrid.RowCount = 0 Then
                NoResultsLabel.Visible = True
            Else
                NoResultsLabel.Visible = False
            End If

        End If
        ' Reached after every branch, including the blank-text and no-radio cases, so the wait
        ' cursor set at the start is always cleared.
        Me.Cursor = Cursors.Default
    End Sub

End Class
