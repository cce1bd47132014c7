''' <summary>
''' Checks the custom comment menu from end to end. Each test first writes or deletes the user's
''' comment file, then starts an AddInHost over a short text. It then presses ribbon controls or
''' uses the editor dialog, and inspects the document's comments, the saved file and what the ribbon
''' callbacks report. EditInDialog drives the dialog from a WinForms timer, because the test relies
''' on Press not returning until the dialog closes.
''' </summary>
Public Class CustomCommentsTests

    ''' <summary>
    ''' The items become children of a new root CommentItem, the same shape that Load hands back
    ''' through CommentItems.
    ''' </summary>
    Private Shared Sub SaveUserFile(ParamArray items As CommentItem())
        Dim root As New CommentItem()
        root.CommentItems.AddRange(items)
        ' The folder is created first so that File.Create does not fail on a fresh profile;
        ' CreateDirectory does nothing if the folder already exists.
        Directory.CreateDirectory(Path.GetDirectoryName(AddInHost.UserFile))
        Using stream = File.Create(AddInHost.UserFile)
            ' Save's result is asserted, so a failed write stops the test here rather than at a
            ' later comparison.
            Assert.True(ConfigHelper.Save(root, stream))
        End Using
    End Sub

    ''' <summary>
    ''' Presses Edit Custom Comments and, from a timer of the test's own, adds an item through the
    ''' dialog's controls and presses the named button.
    ''' </summary>
    Private Shared Sub EditInDialog(host As AddInHost, label As String, text As String, buttonName As String)
        ' Ticks are handled on the message loop that runs while the dialog is open, and the timer
        ' polls for the dialog every 100 ms.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of EditorForm)().SingleOrDefault()
                ' A tick that comes before the dialog opens finds no EditorForm and waits for the
                ' next one.
                If form Is Nothing Then Return
                ' Stopping first keeps a later tick from adding a second item while these clicks
                ' are still being handled.
                timer.Stop()
                ' Find searches nested controls too, and Single fails the test if a name is
                ' missing or repeated.
                Dim find = Function(name As String) form.Controls.Find(name, True).Single()
                ' Add is clicked first, so the label and text typed next belong to the new item.
                DirectCast(find("addButton"), Button).PerformClick()
                find("labelTextBox").Text = label
                find("commentTextBox").Text = text
                DirectCast(find(buttonName), Button).PerformClick()
            End Sub
        timer.Start()
        host.Press("EditComments")
        timer.Dispose()
    End Sub

    <Fact>
    Public Sub InsertCustomCommentPutsTheChosenItemsText()
        SaveUserFile(New CommentItem("Good", "Good work."))
        Dim host As New AddInHost("The cat sat.")

        ' button_0 is the menu's first slot, which holds the one saved item.
        host.Press("button_0")

        Assert.Equal("Good work.", Assert.Single(host.Word.ActiveDocument.Comments).Range.Text)
    End Sub

    <Fact>
    Public Sub OkSavesTheNewItemAndTheRibbonShowsIt()
        ' With no user file, the item the dialog adds is the only one saved.
        If File.Exists(AddInHost.UserFile) Then File.Delete(AddInHost.UserFile)
        Dim host As New AddInHost("text")

        EditInDialog(host, "Thanks", "Thank you.", "okButton")

        Dim saved = Assert.Single(ConfigHelper.Load(Of CommentItem)(AddInHost.UserFile).CommentItems)
        Assert.Equal("Thank you.", saved.CommentText)
        Assert.True(host.AddIn.RootMenuGetVisible(New Control("button_0")))
        Assert.Equal("Thanks", host.AddIn.RootMenuGetLabel(New Control("button_0")))
        ' Invalidated records each id that the add-in passed to the host's InvalidateControl.
        Assert.Contains("button_0", host.Invalidated)
        Assert.Contains("item_19", host.Invalidated)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheFileAsItWas()
        SaveUserFile(New CommentItem("Good", "Good work."))
        ' These bytes are read before the host starts, so any change made by starting up or by
        ' Cancel would show.
        Dim before = File.ReadAllBytes(AddInHost.UserFile)
        Dim host As New AddInHost("text")

        EditInDialog(host, "Thanks", "Thank you.", "cancelButton")

        Assert.Equal(before, File.ReadAllBytes(AddInHost.UserFile))
        Assert.Equal("Good", host.AddIn.RootMenuGetLabel(New Control("button_0")))
        ' With one saved item, the second slot stays hidden, which shows that Cancel added nothing
        ' to the menu.
        Assert.False(host.AddIn.RootMenuGetVisible(New Control("button_1")))
    End Sub

End Class
