' Lets the user pick an XML plist library file, reads each track entry into a table of strings,
' and hands that table to the ePm form before closing. Browse only fills TextBox1 with the chosen
' path, and OK reads whatever path the box holds. OK hides ePm.LinkLabel1 at the start and shows
' it again only if loading fails, so it stays visible while no library is loaded.
Imports System.Xml
Public Class iTunesFileLocator

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        'location of iTunes Library.xml
        Dim s As New OpenFileDialog
        ' Only .xml files are offered, and cancelling leaves TextBox1 unchanged.
        s.Filter = "XML Files|*.xml"
        If s.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = s.FileName
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ePm.LinkLabel1.Visible = False
        'table for holding temp information
        Dim dt As New DataTable
        ' Every column is a string, so Total Time keeps the raw text from the file, and a missing
        ' key leaves its cell as DBNull.
        dt.Columns.Add("Name", Type.GetType("System.String"), "")
        dt.Columns.Add("Time", Type.GetType("System.String"), "")
        dt.Columns.Add("Artist", Type.GetType("System.String"), "")
        dt.Columns.Add("Album", Type.GetType("System.String"), "")
        dt.Columns.Add("Genre", Type.GetType("System.String"), "")
        dt.Columns.Add("Location", Type.GetType("System.String"), "")

        Dim d As XmlDocument
        Dim Tracks As XmlNodeList

        Cursor = Cursors.WaitCursor

        d = New XmlDocument
        ' With no resolver, Load does not fetch external resources such as a referenced DTD.
        d.XmlResolver = Nothing

        ' An empty path or a missing or malformed file leaves the loader open to try again.
        Try
            d.Load(TextBox1.Text)
        Catch ex As Exception
            Cursor = Cursors.Default
            ePm.LinkLabel1.Visible = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        ' The path matches dicts three levels below the plist root, which are the per-track dicts
        ' inside the outer track dictionary.
        Tracks = d.SelectNodes("plist/dict/dict/dict")

        For i As Integer = 0 To Tracks.Count - 1
            Dim r As DataRow = dt.NewRow

            ' In a plist each value element directly follows its key element, so each key found
            ' here is read through NextSibling below.
            Dim NameNode As XmlNode = Tracks.Item(i).SelectSingleNode("key[.='Name']")
            Dim TimeNode As XmlNode = Tracks.Item(i).SelectSingleNode("key[.='Total Time']")
            Dim ArtistNode As XmlNode = Tracks.Item(i).SelectSingleNode("key[.='Artist']")
            Dim AlbumNode As XmlNode = Tracks.Item(i).SelectSingleNode("key[.='Album']")
            Dim GenreNode As XmlNode = Tracks.Item(i).SelectSingleNode("key[.='Genre']")
            Dim LocationNode As XmlNode = Tracks.Item(i).SelectSingleNode("key[.='Location']")
            If NameNode IsNot Nothing Then
                r.Item("Name") = NameNode.NextSibling.InnerText
            End If
            If TimeNode IsNot Nothing Then
                r.Item("Time") = TimeNode.NextSibling.InnerText
            End If
            If ArtistNode IsNot Nothing Then
                r.Item("Artist") = ArtistNode.NextSibling.InnerText
            End If
            If AlbumNode IsNot Nothing Then
                r.Item("Album") = AlbumNode.NextSibling.InnerText
            End If
            If GenreNode IsNot Nothing Then
                r.Item("Genre") = GenreNode.NextSibling.InnerText
            End If
            If LocationNode IsNot Nothing Then
                r.Item("Location") = LocationNode.NextSibling.InnerText
            End If
            ' Every matched dict adds a row, even one that has none of the six keys.
            dt.Rows.Add(r)
        Next
        'puts libary into datagridview
        ePm.LibraryDataGridView.DataSource = dt
        With ePm.LibraryDataGridView
            'adjust columns
            .Columns("Name").Width = 300
            .Columns("Genre").Width = 75
            .Columns("Time").Visible = False
            .Columns("Location").Visible = False
        End With
        'set items status
        ePm.ILToolStripLabel.Text = ePm.LibraryDataGridView.RowCount & " Items"
        'clear selection
        ePm.LibraryDataGridView.ClearSelection()

        Cursor = Cursors.Default

        'focus on search bar
        ePm.SLTextBox.Focus()

        'open form
        ePm.Show()

        ' ePm is shown before this form closes, so the library view stays on screen.
        Me.Close()

    End Sub

End Class
