Imports System.Reflection

''' <summary>
''' Drives the program's own forms through their default instances, as the program joins them.
''' </summary>
Module Ui

    Friend ReadOnly Property Forms As Global.ePm.My.MyProject.MyForms
        Get
            Return Global.ePm.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly LibraryFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Library.xml")
    Friend ReadOnly Library As String = File.ReadAllText(LibraryFile)

    ''' <summary>
    ''' Where ePm_Load looks for the library. The test command points HOME at a temporary folder.
    ''' </summary>
    Friend ReadOnly LibraryPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), "iTunes", "iTunes Music Library.xml")

    ''' <summary>
    ''' Puts the given library text at the default path, or removes it for Nothing.
    ''' </summary>
    Sub PutLibrary(xml As String)
        Assert.StartsWith(Path.GetTempPath(), LibraryPath)
        Directory.CreateDirectory(Path.GetDirectoryName(LibraryPath))
        If xml Is Nothing Then
            File.Delete(LibraryPath)
        Else
            File.WriteAllText(LibraryPath, xml)
        End If
    End Sub

    ''' <summary>
    ''' Shows the main window's default instance over the given library, so ePm_Load runs.
    ''' </summary>
    Function StartWith(xml As String) As Global.ePm.ePm
        PutLibrary(xml)
        Forms.ePm.Show()
        Return Forms.ePm
    End Function

    ''' <summary>
    ''' A Friend control or item of a form, by its name.
    ''' </summary>
    Function Member(f As Form, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
    End Function

    ''' <summary>
    ''' Raises a control's event through its protected On... method, so the wired handlers run.
    ''' </summary>
    Sub Raise(target As Object, onMethod As String, args As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Function Names(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Name").Value.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Runs the action on this thread once the message loop that the caller is about to enter,
    ''' a modal dialog's or the application's, is running.
    ''' </summary>
    Sub Later(action As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               action()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Closes the message box that the caller is about to show.
    ''' </summary>
    Sub CloseMessageLater()
        Later(Sub() Application.OpenForms(Application.OpenForms.Count - 1).Close())
    End Sub

    Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
    End Sub

End Module
