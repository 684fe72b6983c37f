Imports System.Runtime.InteropServices

Partial Public Class ChatForm

    'Send messages by using this..

    Declare Auto Function SendMessage Lib "user32.dll" ( _
                ByVal HWnd As IntPtr, _
                ByVal Msg As Integer, _
                ByVal wParam As IntPtr, _
                ByVal lParam As IntPtr) _
                As IntPtr


    ''' <summary>
    ''' This returns nonzero if the window was brought to the foreground, and zero otherwise.
    ''' </summary>
    <DllImport("user32", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function SetForegroundWindow(ByVal hwnd As IntPtr) As Integer
    End Function


    ''' <summary>
    ''' SetFocus acts only on windows attached to the calling thread's message queue. It returns the
    ''' previously focused window's handle, or zero.
    ''' </summary>
    <DllImport("user32", ExactSpelling:=True, SetLastError:=True)> _
       Public Shared Function SetFocus(ByVal hwnd As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' GetWindowRect fills this by position, so the field order must stay Left, Top, Right, Bottom
    ''' to match the Win32 RECT. The values are screen coordinates.
    ''' </summary>
    Private Structure WindowRect
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure


    'Send message by using this.
    <DllImport("user32", EntryPoint:="SendMessageA", ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal HWnd As Integer, _
    ByVal Msg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' These overloads differ only in the type of lParam. VB picks one by the static type of the
    ''' argument, and that choice decides how lParam is marshalled.
    ''' </summary>
    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal HWnd As IntPtr, _
    ByVal Msg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function

    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True, CharSet:=CharSet.Unicode)> _
    Private Shared Function SendMessage(ByVal HWnd As IntPtr, _
    ByVal Msg As Int32, ByVal wParam As Int32, ByVal lParam As System.Text.StringBuilder) As Int32
    End Function

    ''' <summary>
    ''' VBByRefStr lets the callee write into the string and copies the result back. The callee
    ''' cannot grow it, so for messages that return text the string must already be padded to the
    ''' length expected.
    ''' </summary>
    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True, CharSet:=CharSet.Unicode)> _
       Private Shared Function SendMessage(ByVal HWnd As IntPtr, _
       ByVal Msg As Int32, ByVal wParam As Int32, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lParam As String) As Int32
    End Function

    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal HWnd As IntPtr, _
    ByVal Msg As Int32, ByVal wParam As Int32, ByVal lParam As IntPtr) As Int32
    End Function

    ''' <summary>
    ''' The array is passed as a pointer to its first element and stays pinned only for the length
    ''' of the call.
    ''' </summary>
    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal HWnd As IntPtr, _
    ByVal Msg As Int32, ByVal wParam As Int32, ByVal lParam As Byte()) As Int32
    End Function

    ''' <summary>
    ''' This returns once the message is queued, before the target window has handled it.
    ''' </summary>
    <DllImport("user32", ExactSpelling:=True, SetLastError:=True)> _
       Public Shared Function PostMessageA(ByVal hwnd As IntPtr, ByVal wMsg As Int32, _
       ByVal wParam As Int32, ByVal lParam As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' A nonzero bEnable enables the window and zero disables it. The result is nonzero if the
    ''' window was disabled before the call.
    ''' </summary>
    <DllImport("user32", ExactSpelling:=True, SetLastError:=True)> _
      Public Shared Function EnableWindow(ByVal hwnd As IntPtr, ByVal bEnable As Int32) As Integer
    End Function


#Region "Function declarations"
    <DllImport("user32", EntryPoint:="FindWindowA", ExactSpelling:=True, SetLastError:=True)> Private Shared Function FindWindow(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpClassName As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpCaption As String) As IntPtr
    End Function
    <DllImport("User32", ExactSpelling:=True, SetLastError:=True)> Private Shared Function GetWindowRect(ByVal hwnd As IntPtr, ByRef lpRect As WindowRect) As Boolean
    End Function
    ''' <summary>
    ''' The coordinates are screen coordinates. The result is the window at that point, or zero if
    ''' there is none.
    ''' </summary>
    <DllImport("User32", ExactSpelling:=True, SetLastError:=True)> Private Shared Function WindowFromPoint(ByVal xPoint As Integer, ByVal yPoint As Integer) As IntPtr
    End Function
    ''' <summary>
    ''' nMaxCount counts characters including the terminating null. The StringBuilder's capacity
    ''' must be at least this large, and longer class names are cut short.
    ''' </summary>
    <DllImport("User32", EntryPoint:="GetClassNameA", ExactSpelling:=True, SetLastError:=True)> Private Shared Function GetClassName(ByVal hWnd As IntPtr, ByVal lpClassName As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer
    End Function
#End Region


    Dim StoredText As String
    Private Const MaxLineLength As Integer = 255
    ''' <summary>
    ''' These are Win32 message numbers written in decimal. For example, 273 = &amp;H111
    ''' (WM_COMMAND), 196 = &amp;HC4 (EM_GETLINE) and 186 = &amp;HBA (EM_GETLINECOUNT).
    ''' </summary>
    Private Const WM_COMMAND As Integer = 273
    Private Const WM_SETTEXT As Integer = 12
    Private Const WM_KEYDOWN As Integer = 256
    Private Const WM_KEYUP As Integer = 257
    Private Const EM_GETLINE As Integer = 196
    Private Const EM_GETLINECOUNT As Integer = 186
    Private Const WM_GETTEXT As Integer = 13
    ''' <summary>
    ''' This is the Win32 virtual-key code for the space bar, as used in wParam of WM_KEYDOWN and
    ''' WM_KEYUP.
    ''' </summary>
    Public Const SpaceKey As Int32 = &H20
    ''' <summary>
    ''' Field initialisers run in the constructor before InitializeComponent, so these lookups
    ''' happen at construction time. A nonzero value means True.
    ''' </summary>
    Dim Scrolling As Boolean = ConstantLookup.Value(4812) <> 0
    Dim reload As Boolean
    Dim reloadPending As Boolean
    Dim ColorSet1 As Integer = ConstantLookup.Value(4816)
    Dim ColorSet2 As Integer = ConstantLookup.Value(4820)
    Dim CustomColor1 As Color = Color.Black
    Dim CustomColor2 As Color
    Dim fadeActive As Boolean = ConstantLookup.Value(4824) <> 0
    Dim fadeReversed As Boolean
    Dim mChatMultiplier As Integer = ConstantLookup.Value(4828)

    ''' <summary>
    ''' Handlers are attached only after InitializeComponent, because the controls are Nothing
    ''' before it. Each AddHandler adds one subscription, so adding the same one twice makes the
    ''' handler run twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        RoomLabel.Text = RoomLabelText
        UserLabel.Text = UserLabelText
        ClientLabel.Text = ConnectionLabelText
        CountryLabel.Text = CountryLabelText
        AddHandler CreditsButton.Click, AddressOf CreditsButton_Click
        AddHandler FaderCheckBox.MouseEnter, AddressOf FaderCheckBox_MouseEnter
        AddHandler FaderCheckBox.CheckedChanged, AddressOf FaderCheckBox_CheckedChanged
        AddHandler ChatTextColorButton.MouseEnter, AddressOf ChatTextColorButton_MouseEnter
        AddHandler ChatTextColorButton.Click, AddressOf ChatTextColorButton_Click
        AddHandler FadeColor2Box.Click, AddressOf FadeColor2Box_Click
        AddHandler FadeColor1Box.Click, AddressOf FadeColor1Box_Click
        AddHandler MediumTextButton.Click, AddressOf MediumTextButton_Click
        AddHandler UnderlineTextButton.Click, AddressOf UnderlineTextButton_Click
        AddHandler SendButton.Click, AddressOf SendButton_Click
        AddHandler SmallTextButton.Click, AddressOf SmallTextButton_Click
        AddHandler LargeTextButton.Click, AddressOf LargeTextButton_Click
        AddHandler ItalicTextButton.Click, AddressOf ItalicTextButton_Click
        AddHandler BoldTextButton.Click, AddressOf BoldTextButton_Click
        AddHandler SendRichTextBox.TextChanged, AddressOf SendRichTextBox_TextChanged
        AddHandler SendRichTextBox.KeyDown, AddressOf SendRichTextBox_KeyDown
        AddHandler SecondLinkLabel.LinkClicked, AddressOf SecondLinkLabel_LinkClicked
        AddHandler ChatMultiplierBox.MouseEnter, AddressOf ChatMultiplierBox_MouseEnter
        AddHandler ChatMultiplierBox.ValueChanged, AddressOf ChatMultiplierBox_ValueChanged
        AddHandler EditButton.Click, AddressOf EditButton_Click
        AddHandler JoinMessageButton.MouseEnter, AddressOf JoinMessageButton_MouseEnter
        AddHandler JoinMessageButton.Click, AddressOf JoinMessageButton_Click
        AddHandler GreeterCheckBox.MouseEnter, AddressOf GreeterCheckBox_MouseEnter
        AddHandler GreeterCheckBox.CheckedChanged, AddressOf GreeterCheckBox_CheckedChanged
        AddHandler ClearButton.Click, AddressOf ClearButton_Click
        AddHandler DeleteButton.Click, AddressOf DeleteButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler MessageTextBox.MouseEnter, AddressOf MessageTextBox_MouseEnter
        AddHandler NicknameTextBox.TextChanged, AddressOf NicknameTextBox_TextChanged
        AddHandler FadeTimer.Tick, AddressOf FadeTimer_Tick
        AddHandler UserTimer.Tick, AddressOf UserTimer_Tick
        AddHandler UpButton.Click, AddressOf UpButton_Click
        AddHandler DownButton.Click, AddressOf DownButton_Click
        AddHandler ScrollTimer.Tick, AddressOf ScrollTimer_Tick
        AddHandler SecondAboutMenuItem.Click, AddressOf SecondAboutMenuItem_Click
        AddHandler CreditsMenuItem.Click, AddressOf CreditsMenuItem_Click
        AddHandler HowToUseMenuItem.Click, AddressOf HowToUseMenuItem_Click
        AddHandler WebsiteLinkLabel.LinkClicked, AddressOf WebsiteLinkLabel_LinkClicked
        AddHandler WebsiteMenuItem.Click, AddressOf WebsiteMenuItem_Click
        AddHandler CountryCheckBox.MouseEnter, AddressOf CountryCheckBox_MouseEnter
        AddHandler CountryCheckBox.CheckedChanged, AddressOf CountryCheckBox_CheckedChanged
        AddHandler WebBrowserTextBox.MouseEnter, AddressOf WebBrowserTextBox_MouseEnter
        AddHandler WebBrowserCheckBox.MouseEnter, AddressOf WebBrowserCheckBox_MouseEnter
        AddHandler WebBrowserCheckBox.CheckedChanged, AddressOf WebBrowserCheckBox_CheckedChanged
        AddHandler StopButton.MouseEnter, AddressOf StopButton_MouseEnter
        AddHandler StopButton.Click, AddressOf StopButton_Click
        AddHandler RoomCheckBox.MouseEnter, AddressOf RoomCheckBox_MouseEnter
        AddHandler StartButton.MouseEnter, AddressOf StartButton_MouseEnter
        AddHandler StartButton.Click, AddressOf StartButton_Click
        AddHandler RoomPictureBox.Click, AddressOf RoomPictureBox_Click
        AddHandler UserCheckBox.MouseEnter, AddressOf UserCheckBox_MouseEnter
        AddHandler UserPictureBox.Click, AddressOf UserPictureBox_Click
        AddHandler CountryPictureBox.Click, AddressOf CountryPictureBox_Click
        AddHandler ExtraButton.Click, AddressOf ExtraButton_Click
        AddHandler RoomClassTextBox.MouseEnter, AddressOf RoomClassTextBox_MouseEnter
    End Sub

#Region "Properties"
    ''' <summary>
    ''' No range check is made here, so any Integer is accepted. Setting this does not update
    ''' ChatMultiplierBox.
    ''' </summary>
    Public Property ChatMultiplier As Integer
        Get
            Return mChatMultiplier
        End Get
        Set(ByVal value As Integer)
            mChatMultiplier = value
        End Set
    End Property
    Public ReadOnly Property ConnectionLabelText() As String
        Get
            Return ResourceStrings.Value(3822)
        End Get
    End Property
    Public ReadOnly Property RoomLabelText() As String
        Get
            Return ResourceStrings.Value(3873)
        End Get
    End Property
    Public ReadOnly Property UserLabelText() As String
        Get
            Return ResourceStrings.Value(3873)
        End Get
    End Property
    Public ReadOnly Property CountryLabelText() As String
        Get
            Return ResourceStrings.Value(3896)
        End Get
    End Property
    ''' <summary>
    ''' Each read calls the lookup again, and nothing is cached.
    ''' </summary>
    Public ReadOnly Property MinFadeInterval() As Integer
        Get
            Return ConstantLookup.Value(3312)
        End Get
    End Property
    Public ReadOnly Property MaxFadeInterval() As Integer
        Get
            Return ConstantLookup.Value(3316)
        End Get
    End Property
    Public ReadOnly Property FadeStepCount() As Integer
        Get
            Return ConstantLookup.Value(3320)
        End Get
    End Property
    Public ReadOnly Property FadeStartDelay() As Integer
        Get
            Return ConstantLookup.Value(3324)
        End Get
    End Property
    Public ReadOnly Property FadeEndDelay() As Integer
        Get
            Return ConstantLookup.Value(3328)
        End Get
    End Property
    Public ReadOnly Property FadeTickInterval() As Integer
        Get
            Return ConstantLookup.Value(3332)
        End Get
    End Property
#End Region

    Private Sub FaderCheckBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Fades the chat text from the first colour box to the second."
    End Sub

    Private Sub ChatTextColorButton_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Picks the colour of the selected chat text."
    End Sub

    Private Sub ChatMultiplierBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "How many times each chat text is sent to the room."
    End Sub

    Private Sub JoinMessageButton_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Greets the name in the name box now."
    End Sub

    Private Sub GreeterCheckBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Greets each user who joins the watched room."
    End Sub

    Private Sub MessageTextBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "The greeting; %n stands for the user's name."
    End Sub

    Private Sub CountryCheckBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Adds the country line to each greeting; %c stands for the country."
    End Sub

    Private Sub WebBrowserTextBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "The address opened for each greeted user; %n stands for the name."
    End Sub

    Private Sub WebBrowserCheckBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Opens an address in the web browser for each greeted user."
    End Sub

    Private Sub StopButton_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Stops watching the room."
    End Sub

    Private Sub RoomCheckBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Brings the room window to the front before each message."
    End Sub

    Private Sub StartButton_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Finds the room and watches it for new lines."
    End Sub

    Private Sub UserCheckBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "Greets a user in the greeted list no second time."
    End Sub

    Private Sub RoomClassTextBox_MouseEnter(sender As Object, e As EventArgs)
        InfoLabel.Text = "The window class of the chat program's room."
    End Sub

    Private Sub SetSelectionFont(style As FontStyle, size As Single)
        Dim current As Font = If(SendRichTextBox.SelectionFont, SendRichTextBox.Font)
        SendRichTextBox.SelectionFont = New Font(current.FontFamily, If(size > 0, size, current.Size), current.Style Xor style)
        'Selecting again refreshes SelectionFont, which Mono keeps from before the change.
        SendRichTextBox.Select(SendRichTextBox.SelectionStart, SendRichTextBox.SelectionLength)
    End Sub

    Private Sub BoldTextButton_Click(sender As Object, e As EventArgs)
        SetSelectionFont(FontStyle.Bold, 0)
    End Sub

    Private Sub ItalicTextButton_Click(sender As Object, e As EventArgs)
        SetSelectionFont(FontStyle.Italic, 0)
    End Sub

    Private Sub UnderlineTextButton_Click(sender As Object, e As EventArgs)
        SetSelectionFont(FontStyle.Underline, 0)
    End Sub

    Private Sub SmallTextButton_Click(sender As Object, e As EventArgs)
        SetSelectionFont(FontStyle.Regular, 8)
    End Sub

    Private Sub MediumTextButton_Click(sender As Object, e As EventArgs)
        SetSelectionFont(FontStyle.Regular, 11)
    End Sub

    Private Sub LargeTextButton_Click(sender As Object, e As EventArgs)
        SetSelectionFont(FontStyle.Regular, 16)
    End Sub

    Private Sub ChatTextColorButton_Click(sender As Object, e As EventArgs)
        If ChatColorDialog.ShowDialog() <> DialogResult.OK Then Return
        CustomColor1 = ChatColorDialog.Color
        SendRichTextBox.SelectionColor = CustomColor1
    End Sub

    Private Sub FadeColor1Box_Click(sender As Object, e As EventArgs)
        If ChatColorDialog.ShowDialog() = DialogResult.OK Then FadeColor1Box.BackColor = ChatColorDialog.Color
    End Sub

    Private Sub FadeColor2Box_Click(sender As Object, e As EventArgs)
        If ChatColorDialog.ShowDialog() = DialogResult.OK Then FadeColor2Box.BackColor = ChatColorDialog.Color
    End Sub

    Private Sub FaderCheckBox_CheckedChanged(sender As Object, e As EventArgs)
        fadeActive = FaderCheckBox.Checked
        FadeTimer.Enabled = fadeActive
        If fadeActive Then Return
        Dim start As Integer = SendRichTextBox.SelectionStart, length As Integer = SendRichTextBox.SelectionLength
        SendRichTextBox.SelectAll()
        SendRichTextBox.SelectionColor = CustomColor1
        SendRichTextBox.Select(start, length)
    End Sub

    Private Sub FadeTimer_Tick(sender As Object, e As EventArgs)
        FadeTimer.Stop()
        Dim first As Color = FadeColor1Box.BackColor, last As Color = FadeColor2Box.BackColor
        Dim start As Integer = SendRichTextBox.SelectionStart, length As Integer = SendRichTextBox.SelectionLength
        Dim count As Integer = SendRichTextBox.TextLength
        For i As Integer = 0 To count - 1
            Dim part As Double = If(count > 1, i / (count - 1), 0)
            SendRichTextBox.Select(i, 1)
            SendRichTextBox.SelectionColor = Color.FromArgb(CInt(first.R + (CInt(last.R) - first.R) * part), CInt(first.G + (CInt(last.G) - first.G) * part), CInt(first.B + (CInt(last.B) - first.B) * part))
        Next
        SendRichTextBox.Select(start, length)
    End Sub

    Private Sub SendRichTextBox_TextChanged(sender As Object, e As EventArgs)
        If fadeActive Then FadeTimer.Stop() : FadeTimer.Start()
        InputErrorProvider.SetError(SendRichTextBox, If(SendRichTextBox.TextLength > MaxLineLength, "The chat text is longer than " & MaxLineLength & " characters.", ""))
    End Sub

    Private Sub ChatMultiplierBox_ValueChanged(sender As Object, e As EventArgs)
        ChatMultiplier = CInt(ChatMultiplierBox.Value)
    End Sub

    Private Sub SendRichTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        e.SuppressKeyPress = True
        SendChatText()
    End Sub

    Private Sub SendButton_Click(sender As Object, e As EventArgs)
        SendChatText()
    End Sub

    Private Sub SendChatText()
        If SendRichTextBox.TextLength = 0 OrElse SendRichTextBox.TextLength > MaxLineLength Then
            InputErrorProvider.SetError(SendRichTextBox, "Type a chat text of 1 to " & MaxLineLength & " characters.")
            Return
        End If
        For i As Integer = 1 To Math.Max(1, ChatMultiplier)
            PostToRoom(SendRichTextBox.Rtf)
        Next
        SendRichTextBox.Clear()
    End Sub

    Dim RoomWindow, ChatWindow, InputWindow, SendWindow As IntPtr

    ''' <summary>
    ''' Puts the text into the room's input box and presses its send button with the space key.
    ''' </summary>
    Private Sub PostToRoom(text As String)
        If RoomCheckBox.Checked Then SetForegroundWindow(RoomWindow)
        SendMessage(InputWindow, WM_SETTEXT, 0, New System.Text.StringBuilder(text))
        SendMessage(SendWindow, WM_KEYDOWN, SpaceKey, 0)
        SendMessage(SendWindow, WM_KEYUP, SpaceKey, 0)
    End Sub

    Private Function FindRoom() As Boolean
        Dim roomClass As String = RoomClassTextBox.Text, title As String = RoomSelector.Text
        RoomWindow = FindWindow(roomClass, title)
        If RoomWindow = IntPtr.Zero Then
            RoomLabel.Text = RoomLabelText
            InputErrorProvider.SetError(RoomSelector, "No room window has this title.")
            Return False
        End If
        InputErrorProvider.SetError(RoomSelector, "")
        RoomLabel.Text = title & " (" & RoomWindow.ToString() & ")"
        Return True
    End Function

    ''' <summary>
    ''' Finds the chat text at the top of the room, the input box at its bottom left and the send
    ''' button at its bottom right.
    ''' </summary>
    Private Function FindRoomParts() As Boolean
        Dim bounds As WindowRect
        If Not FindRoom() OrElse Not GetWindowRect(RoomWindow, bounds) Then
            UserLabel.Text = UserLabelText
            Return False
        End If
        ChatWindow = WindowFromPoint((bounds.Left + bounds.Right) \ 2, bounds.Top + (bounds.Bottom - bounds.Top) \ 4)
        InputWindow = WindowFromPoint(bounds.Left + 5, bounds.Bottom - 5)
        SendWindow = WindowFromPoint(bounds.Right - 5, bounds.Bottom - 5)
        Dim className As New System.Text.StringBuilder(256)
        GetClassName(ChatWindow, className, className.Capacity)
        UserLabel.Text = className.ToString()
        Return True
    End Function

    Private Sub RoomPictureBox_Click(sender As Object, e As EventArgs)
        FindRoom()
    End Sub

    Private Sub UserPictureBox_Click(sender As Object, e As EventArgs)
        FindRoomParts()
    End Sub

    Private Function ReadLastLine() As String
        Dim count As Integer = SendMessage(ChatWindow, EM_GETLINECOUNT, 0, 0)
        Dim buffer(2 * MaxLineLength) As Byte
        buffer(0) = MaxLineLength And &HFF
        buffer(1) = MaxLineLength >> 8
        Dim length As Integer = SendMessage(ChatWindow, EM_GETLINE, count - 1, buffer)
        Return System.Text.Encoding.Unicode.GetString(buffer, 0, 2 * length)
    End Function

    Private Sub StartButton_Click(sender As Object, e As EventArgs)
        If Not FindRoomParts() Then
            ClientLabel.Text = ConnectionLabelText
            Return
        End If
        StoredText = ReadLastLine()
        UserTimer.Start()
        StartButton.Enabled = False
        StopButton.Enabled = True
        ClientLabel.Text = "Watching " & RoomSelector.Text
    End Sub

    Private Sub StopButton_Click(sender As Object, e As EventArgs)
        UserTimer.Stop()
        StartButton.Enabled = True
        StopButton.Enabled = False
        ClientLabel.Text = ConnectionLabelText
    End Sub

    Private Sub UserTimer_Tick(sender As Object, e As EventArgs)
        Dim line As String = ReadLastLine()
        If line = StoredText Then Return
        StoredText = line
        LastLineTextBox.Text = line
        Dim text As String = line
        If text.StartsWith("[") AndAlso text.IndexOf("]") > 0 Then text = text.Substring(text.IndexOf("]") + 1).TrimStart()
        LastLineNoTimeStampBox.Text = text
        Dim top As Integer = ArchiveRichTextBox.GetCharIndexFromPosition(New Point(1, 1))
        ArchiveRichTextBox.AppendText(line & vbLf)
        If Not Scrolling Then ArchiveRichTextBox.Select(top, 0) : ArchiveRichTextBox.ScrollToCaret()
        Dim joined As Integer = text.IndexOf(" has joined")
        If joined <= 0 Then Return
        NicknameTextBox.Text = text.Substring(0, joined)
        If GreeterCheckBox.Checked Then Greet(NicknameTextBox.Text)
    End Sub

    Private Function GreetingFor(name As String) As String
        Dim greeting As String = MessageTextBox.Text.Replace("%n", name)
        If CountryCheckBox.Checked Then greeting &= " " & CountryTextBox.Text.Replace("%c", CountryNameTextBox.Text)
        Return greeting
    End Function

    Private Sub Greet(name As String)
        If UserCheckBox.Checked AndAlso UserListBox.Items.Contains(name) Then Return
        PostToRoom(GreetingFor(name))
        If Not UserListBox.Items.Contains(name) Then UserListBox.Items.Add(name)
        UserCountLabel.Text = "Greeted: " & UserListBox.Items.Count
        If WebBrowserCheckBox.Checked Then OpenAddress(WebBrowserTextBox.Text.Replace("%n", name))
    End Sub

    Private Sub NicknameTextBox_TextChanged(sender As Object, e As EventArgs)
        BotMessageRichTextBox.Text = GreetingFor(NicknameTextBox.Text)
    End Sub

    Private Sub JoinMessageButton_Click(sender As Object, e As EventArgs)
        If NicknameTextBox.Text = "" Then
            InputErrorProvider.SetError(NicknameTextBox, "Type the name to greet.")
            Return
        End If
        InputErrorProvider.SetError(NicknameTextBox, "")
        Greet(NicknameTextBox.Text)
    End Sub

    Private Sub GreeterCheckBox_CheckedChanged(sender As Object, e As EventArgs)
        MessageTextBox.Enabled = GreeterCheckBox.Checked
        JoinMessageButton.Enabled = GreeterCheckBox.Checked
    End Sub

    Private Sub EditButton_Click(sender As Object, e As EventArgs)
        MessageTextBox.ReadOnly = Not MessageTextBox.ReadOnly
        EditButton.Text = If(MessageTextBox.ReadOnly, "Edit", "Done")
    End Sub

    Private Sub CountryCheckBox_CheckedChanged(sender As Object, e As EventArgs)
        CountryNameTextBox.Enabled = CountryCheckBox.Checked
        CountryTextBox.Enabled = CountryCheckBox.Checked
        CountryLabel.Text = If(CountryCheckBox.Checked, "", CountryLabelText)
    End Sub

    Private Sub CountryPictureBox_Click(sender As Object, e As EventArgs)
        CountryCheckBox.Checked = Not CountryCheckBox.Checked
    End Sub

    Private Sub WebBrowserCheckBox_CheckedChanged(sender As Object, e As EventArgs)
        WebBrowserTextBox.Enabled = WebBrowserCheckBox.Checked
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs)
        If UserListBox.SelectedIndex < 0 Then
            InputErrorProvider.SetError(UserListBox, "Select the name to delete.")
            Return
        End If
        InputErrorProvider.SetError(UserListBox, "")
        UserListBox.Items.RemoveAt(UserListBox.SelectedIndex)
        UserCountLabel.Text = "Greeted: " & UserListBox.Items.Count
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs)
        If ArchiveTextBox.Text = "" Then
            InputErrorProvider.SetError(ArchiveTextBox, "Type the name of the file to save to.")
            Return
        End If
        InputErrorProvider.SetError(ArchiveTextBox, "")
        System.IO.File.WriteAllText(ArchiveTextBox.Text, ArchiveRichTextBox.Text)
    End Sub

    Private Sub ClearButton_Click(sender As Object, e As EventArgs)
        ArchiveRichTextBox.Clear()
    End Sub

    ''' <summary>
    ''' Moves the archive's view by the given number of lines past its first or last visible line.
    ''' </summary>
    Private Sub ScrollArchive(lines As Integer)
        Dim edge As New Point(1, If(lines < 0, 1, ArchiveRichTextBox.ClientSize.Height - 2))
        Dim last As Integer = ArchiveRichTextBox.GetLineFromCharIndex(ArchiveRichTextBox.TextLength)
        Dim line As Integer = Math.Max(0, Math.Min(last, ArchiveRichTextBox.GetLineFromCharIndex(ArchiveRichTextBox.GetCharIndexFromPosition(edge)) + lines))
        ArchiveRichTextBox.Select(ArchiveRichTextBox.GetFirstCharIndexFromLine(line), 0)
        ArchiveRichTextBox.ScrollToCaret()
        If line = last Then Scrolling = True
    End Sub

    Private Sub UpButton_Click(sender As Object, e As EventArgs)
        Scrolling = False
        ScrollArchive(-1)
    End Sub

    Private Sub DownButton_Click(sender As Object, e As EventArgs)
        ScrollArchive(1)
    End Sub

    Private Sub ScrollTimer_Tick(sender As Object, e As EventArgs)
        If Not Scrolling Then Return
        ArchiveRichTextBox.Select(ArchiveRichTextBox.TextLength, 0)
        ArchiveRichTextBox.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Opens the address in the web browser; where Mono cannot open an address itself, through xdg-open.
    ''' </summary>
    Private Sub OpenAddress(address As String)
        Try
            Process.Start(address)
        Catch ex As System.ComponentModel.Win32Exception
            Process.Start("xdg-open", address)
        End Try
    End Sub

    Private Sub WebsiteLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        OpenAddress(WebsiteLinkLabel.Text)
    End Sub

    Private Sub SecondLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        OpenAddress(SecondLinkLabel.Text)
    End Sub

    Private Sub WebsiteMenuItem_Click(sender As Object, e As EventArgs)
        OpenAddress(WebsiteLinkLabel.Text)
    End Sub

    Private Sub SecondAboutMenuItem_Click(sender As Object, e As EventArgs)
        With My.Application.Info
            MessageBox.Show(.ProductName & " " & .Version.ToString() & vbCrLf & .Copyright, "About " & .ProductName)
        End With
    End Sub

    Private Sub CreditsButton_Click(sender As Object, e As EventArgs)
        With My.Application.Info
            MessageBox.Show(.ProductName & " is made by " & .CompanyName & "." & vbCrLf & .Copyright, "Credits")
        End With
    End Sub

    Private Sub CreditsMenuItem_Click(sender As Object, e As EventArgs)
        CreditsButton_Click(sender, e)
    End Sub

    Private Sub HowToUseMenuItem_Click(sender As Object, e As EventArgs)
        MessageBox.Show("1. Type the room window's title and click the blue box beside it." & vbCrLf &
                        "2. Press Start: each user who joins the room is greeted." & vbCrLf &
                        "3. Type chat text, format it and press Send or Enter to post it to the room.", "How to use " & My.Application.Info.ProductName)
    End Sub

    Private Sub ExtraButton_Click(sender As Object, e As EventArgs)
        ExtraGroup.Visible = Not ExtraGroup.Visible
    End Sub

End Class
