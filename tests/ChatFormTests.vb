' Drives the greeter's window as a user would, against the room stand-in (stubs/user32) over a room file of its own.
Public Class ChatFormTests
    Private ReadOnly Room As String = Path.GetTempFileName()

    Public Sub New()
        Environment.SetEnvironmentVariable("ROOM_FILE", Room)
        File.WriteAllText(Room, "Lobby" & vbLf & "[10:00] Ann: hi" & vbLf)
    End Sub

    Private Shared Function OpenForm() As ChatForm
        Dim form As New ChatForm()
        form.Show()
        Return form
    End Function

    Private Shared Function StartWatching() As ChatForm
        Dim form As ChatForm = OpenForm()
        form.RoomSelector.Text = "Lobby"
        form.StartButton.PerformClick()
        Return form
    End Function

    Private Shared Function Pump(done As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    Private Function LastRoomLine() As String
        Return File.ReadAllLines(Room).Last()
    End Function

    Private Shared Function ColourAt(box As RichTextBox, index As Integer) As Integer
        box.Select(index, 1)
        Return box.SelectionColor.ToArgb()
    End Function

    <Fact>
    Public Sub FormOpensWithEveryDeclaredControlInPlace()
        Using form = OpenForm()
            Dim count As Integer = 0
            For Each member In GetType(ChatForm).GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
                Dim part As Object = member.GetValue(form)
                If Not GetType(ComponentModel.Component).IsAssignableFrom(member.PropertyType) Then Continue For
                count += 1
                Assert.NotNull(part)
                If TypeOf part Is Control Then Assert.Same(form, CType(part, Control).TopLevelControl)
            Next
            Assert.Equal(95, count)
            Assert.Equal(form.ProductName, form.Text)
            Assert.Equal(4, form.AboutMenuItem.DropDownItems.Count)
            Assert.False(form.ExtraGroup.Visible)
            Assert.False(form.StopButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub FormatButtonsStyleTheSelectionEvenWhenMixed()
        Using form = OpenForm()
            Dim box As RichTextBox = form.SendRichTextBox
            box.Text = "hello"
            box.Select(0, 2)
            form.BoldTextButton.PerformClick()
            box.SelectAll()
            form.LargeTextButton.PerformClick()
            form.ItalicTextButton.PerformClick()
            box.Select(3, 1)
            Assert.True(box.SelectionFont.Italic)
            Assert.Equal(16, box.SelectionFont.Size)
        End Using
    End Sub

    <Fact>
    Public Sub FaderColoursFromFirstToSecondColourAndOffRestoresTheTextColour()
        Using form = OpenForm()
            Dim box As RichTextBox = form.SendRichTextBox
            form.FaderCheckBox.Checked = True
            box.Text = "fade me"
            Assert.True(Pump(Function() box.Rtf.Contains("\red0\green0\blue255;")))
            Assert.Equal(Color.Red.ToArgb(), ColourAt(box, 0))
            form.FaderCheckBox.Checked = False
            Assert.Equal(Color.Black.ToArgb(), ColourAt(box, 3))
            Assert.DoesNotContain("\red0\green0\blue255;", box.Rtf)
        End Using
    End Sub

    <Fact>
    Public Sub SendPostsTheChatTextMultiplierTimesAndEmptiesTheBox()
        Using form = StartWatching()
            form.ChatMultiplierBox.Value = 2
            form.SendRichTextBox.Text = "hi all"
            form.SendButton.PerformClick()
            Dim lines As String() = File.ReadAllLines(Room)
            Assert.Equal(4, lines.Length)
            Assert.StartsWith("{\rtf", lines(3))
            Assert.Contains("hi all", lines(3))
            Assert.Equal(lines(2), lines(3))
            Assert.Equal("", form.SendRichTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SendRefusesTooLongAndEmptyText()
        Using form = StartWatching()
            form.SendRichTextBox.Text = New String("x"c, 256)
            Assert.NotEqual("", form.InputErrorProvider.GetError(form.SendRichTextBox))
            form.SendButton.PerformClick()
            form.SendRichTextBox.Text = ""
            Assert.Equal("", form.InputErrorProvider.GetError(form.SendRichTextBox))
            form.SendButton.PerformClick()
            Assert.NotEqual("", form.InputErrorProvider.GetError(form.SendRichTextBox))
            Assert.Equal(2, File.ReadAllLines(Room).Length)
        End Using
    End Sub

    <Fact>
    Public Sub StartReportsARoomThatIsNotFound()
        Using form = OpenForm()
            form.RoomSelector.Text = "Nowhere"
            form.StartButton.PerformClick()
            Assert.NotEqual("", form.InputErrorProvider.GetError(form.RoomSelector))
            Assert.True(form.StartButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WatchedJoinIsGreetedWithCountryLineAndOnlyOnce()
        Using form = StartWatching()
            Assert.Equal("RichEdit20W", form.UserLabel.Text)
            form.UserCheckBox.Checked = True
            form.CountryCheckBox.Checked = True
            form.CountryNameTextBox.Text = "Norway"
            File.AppendAllText(Room, "[10:01] Jürgen has joined the room" & vbLf)
            Assert.True(Pump(Function() form.UserListBox.Items.Count = 1))
            Assert.Equal("Jürgen has joined the room", form.LastLineNoTimeStampBox.Text)
            Assert.Equal("Welcome to the room, Jürgen! Greetings to everyone in Norway.", LastRoomLine())
            File.AppendAllText(Room, "[10:02] Jürgen has joined the room" & vbLf)
            Assert.True(Pump(Function() form.LastLineTextBox.Text.StartsWith("[10:02]")))
            Assert.Equal("[10:02] Jürgen has joined the room", LastRoomLine())
        End Using
    End Sub

    <Fact>
    Public Sub GreetAndDeleteRefuseAnEmptyNameAndNoSelection()
        Using form = StartWatching()
            form.JoinMessageButton.PerformClick()
            Assert.NotEqual("", form.InputErrorProvider.GetError(form.NicknameTextBox))
            form.NicknameTextBox.Text = "Bob"
            form.JoinMessageButton.PerformClick()
            Assert.Equal("Welcome to the room, Bob!", LastRoomLine())
            form.DeleteButton.PerformClick()
            Assert.NotEqual("", form.InputErrorProvider.GetError(form.UserListBox))
            form.UserListBox.SelectedIndex = 0
            form.DeleteButton.PerformClick()
            Assert.Equal("Greeted: 0", form.UserCountLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArchiveSavesToTheNamedFileAndRefusesNoName()
        Using form = OpenForm()
            form.ArchiveRichTextBox.Text = "one" & vbLf & "two"
            form.ArchiveTextBox.Text = ""
            form.SaveButton.PerformClick()
            Assert.NotEqual("", form.InputErrorProvider.GetError(form.ArchiveTextBox))
            form.ArchiveTextBox.Text = Room
            form.SaveButton.PerformClick()
            Assert.Equal({"one", "two"}, File.ReadAllLines(Room))
        End Using
    End Sub

    <Fact>
    Public Sub ArchiveViewMovesByLinesAndFollowsTheEndOnlyFromTheLastLine()
        Using form = OpenForm()
            Dim archive As RichTextBox = form.ArchiveRichTextBox
            Dim lineAt As Func(Of Integer, Integer) = Function(y) archive.GetLineFromCharIndex(archive.GetCharIndexFromPosition(New Point(1, y)))
            Dim atEnd As Func(Of Boolean) = Function() lineAt(archive.ClientSize.Height - 2) = archive.GetLineFromCharIndex(archive.TextLength)
            archive.Text = String.Join(vbLf, Enumerable.Range(1, 20))
            form.DownButton.PerformClick()
            Assert.Equal(1, lineAt(1))
            Do Until atEnd()
                form.DownButton.PerformClick()
            Loop
            archive.Text &= vbLf & String.Join(vbLf, Enumerable.Range(21, 20))
            Assert.True(Pump(atEnd))
            Dim top As Integer = lineAt(1)
            form.UpButton.PerformClick()
            Assert.Equal(top - 1, lineAt(1))
            archive.Text &= vbLf & "41"
            Assert.False(Pump(atEnd))
        End Using
    End Sub

    <Fact>
    Public Sub WebsiteMenuItemOpensTheAddressInTheBrowser()
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Using form = OpenForm()
            form.WebsiteMenuItem.PerformClick()
            Assert.True(Pump(Function() File.ReadAllText(log).Contains(form.WebsiteLinkLabel.Text)))
        End Using
    End Sub

    <Fact>
    Public Sub ExtraButtonShowsAndHidesTheExtraGroup()
        Using form = OpenForm()
            form.ExtraButton.PerformClick()
            Assert.True(form.ExtraGroup.Visible)
            form.ExtraButton.PerformClick()
            Assert.False(form.ExtraGroup.Visible)
        End Using
    End Sub
End Class
