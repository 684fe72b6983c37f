<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChatForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        MainMenuStrip = New MenuStrip()
        AboutMenuItem = New ToolStripMenuItem("About")
        SecondAboutMenuItem = New ToolStripMenuItem("About")
        CreditsMenuItem = New ToolStripMenuItem("Credits")
        HowToUseMenuItem = New ToolStripMenuItem("How to use")
        WebsiteMenuItem = New ToolStripMenuItem("Website")
        SettingsGroup = New GroupBox()
        SendRichTextBox = New RichTextBox()
        BoldTextButton = New Button()
        ItalicTextButton = New Button()
        UnderlineTextButton = New Button()
        SmallTextButton = New Button()
        MediumTextButton = New Button()
        LargeTextButton = New Button()
        ChatTextColorButton = New Button()
        FaderCheckBox = New CheckBox()
        FadeColor1Box = New PictureBox()
        FadeColor2Box = New PictureBox()
        ChatMultiplierBox = New NumericUpDown()
        SendButton = New Button()
        RoomGroup = New GroupBox()
        RoomPromptLabel = New Label()
        RoomSelector = New PalRoomSelector.ctrlRoomSelector()
        RoomPictureBox = New PictureBox()
        RoomLabel = New Label()
        RoomCheckBox = New CheckBox()
        StartButton = New Button()
        StopButton = New Button()
        ClientLabel = New Label()
        UserGroup = New GroupBox()
        UserPictureBox = New PictureBox()
        UserLabel = New Label()
        UserCheckBox = New CheckBox()
        UserListBox = New ListBox()
        UserCountLabel = New Label()
        DeleteButton = New Button()
        GreeterCheckBox = New CheckBox()
        MessageHintLabel = New Label()
        MessageTextBox = New TextBox()
        EditButton = New Button()
        NicknameHintLabel = New Label()
        NicknameTextBox = New TextBox()
        JoinMessageButton = New Button()
        BotMessageRichTextBox = New RichTextBox()
        CountryGroup = New GroupBox()
        CountryCheckBox = New CheckBox()
        CountryPictureBox = New PictureBox()
        CountryPromptLabel = New Label()
        CountryNameTextBox = New TextBox()
        CountryTextBox = New TextBox()
        CountryLabel = New Label()
        LineHintLabel = New Label()
        LastLineTextBox = New TextBox()
        LastLineHintLabel = New Label()
        LastLineNoTimeStampBox = New TextBox()
        ArchiveRichTextBox = New RichTextBox()
        ArchiveTextBox = New TextBox()
        SaveButton = New Button()
        ClearButton = New Button()
        UpButton = New Button()
        DownButton = New Button()
        SecondGroup = New GroupBox()
        ServerHintLabel = New Label()
        ServerTextBox = New TextBox()
        NameHintLabel = New Label()
        AliasTextBox = New TextBox()
        ValueHintLabel = New Label()
        ColorTextBox = New TextBox()
        LimitHintLabel = New Label()
        MessageLimitTextBox = New TextBox()
        TopicHintLabel = New Label()
        TopicTextBox = New TextBox()
        PortHintLabel = New Label()
        SecondaryTextBox = New TextBox()
        RoomListBox = New ListBox()
        ChannelListBox = New ListBox()
        RoomListView = New ListView()
        NameLabel = New Label()
        TimeLabel = New Label()
        ExtraButton = New Button()
        CreditsButton = New Button()
        ExtraGroup = New GroupBox()
        UnknownTextBox = New TextBox()
        WebBrowserCheckBox = New CheckBox()
        WebBrowserTextBox = New TextBox()
        FirstLinkLabel = New LinkLabel()
        SecondLinkLabel = New LinkLabel()
        PromptLabel = New Label()
        InfoLabel = New Label()
        ChatColorDialog = New ColorDialog()
        InputErrorProvider = New ErrorProvider(components)
        ToolTip = New System.Windows.Forms.ToolTip(components)
        FadeTimer = New Timer(components)
        UserTimer = New Timer(components)
        ScrollTimer = New Timer(components)
        SuspendLayout()
        '
        'MainMenuStrip
        '
        AboutMenuItem.DropDownItems.AddRange(New ToolStripItem() {SecondAboutMenuItem, CreditsMenuItem, HowToUseMenuItem, WebsiteMenuItem})
        MainMenuStrip.Items.Add(AboutMenuItem)
        '
        'SettingsGroup
        '
        SettingsGroup.Text = "Chat text"
        SettingsGroup.Bounds = New Rectangle(10, 30, 330, 200)
        SettingsGroup.Controls.AddRange(New Control() {SendRichTextBox, BoldTextButton, ItalicTextButton, UnderlineTextButton, SmallTextButton, MediumTextButton, LargeTextButton, ChatTextColorButton, FaderCheckBox, FadeColor1Box, FadeColor2Box, ChatMultiplierBox, SendButton})
        SendRichTextBox.Bounds = New Rectangle(10, 20, 310, 80)
        BoldTextButton.Bounds = New Rectangle(10, 105, 30, 25)
        BoldTextButton.Font = New Font(Font, FontStyle.Bold)
        BoldTextButton.Text = "B"
        ItalicTextButton.Bounds = New Rectangle(45, 105, 30, 25)
        ItalicTextButton.Font = New Font(Font, FontStyle.Italic)
        ItalicTextButton.Text = "I"
        UnderlineTextButton.Bounds = New Rectangle(80, 105, 30, 25)
        UnderlineTextButton.Font = New Font(Font, FontStyle.Underline)
        UnderlineTextButton.Text = "U"
        SmallTextButton.Bounds = New Rectangle(130, 105, 60, 25)
        SmallTextButton.Text = "Small"
        MediumTextButton.Bounds = New Rectangle(195, 105, 60, 25)
        MediumTextButton.Text = "Medium"
        LargeTextButton.Bounds = New Rectangle(260, 105, 60, 25)
        LargeTextButton.Text = "Large"
        ChatTextColorButton.Bounds = New Rectangle(10, 135, 100, 25)
        ChatTextColorButton.Text = "Text colour"
        FaderCheckBox.Bounds = New Rectangle(130, 137, 60, 22)
        FaderCheckBox.Text = "Fade"
        FadeColor1Box.Bounds = New Rectangle(195, 137, 25, 22)
        FadeColor1Box.BackColor = Color.Red
        FadeColor1Box.BorderStyle = BorderStyle.FixedSingle
        FadeColor2Box.Bounds = New Rectangle(225, 137, 25, 22)
        FadeColor2Box.BackColor = Color.Blue
        FadeColor2Box.BorderStyle = BorderStyle.FixedSingle
        ChatMultiplierBox.Bounds = New Rectangle(260, 137, 60, 22)
        ChatMultiplierBox.Minimum = 1
        SendButton.Bounds = New Rectangle(230, 165, 90, 28)
        SendButton.Text = "Send"
        '
        'RoomGroup
        '
        RoomGroup.Text = "Chat room"
        RoomGroup.Bounds = New Rectangle(10, 235, 330, 135)
        RoomGroup.Controls.AddRange(New Control() {RoomPromptLabel, RoomSelector, RoomPictureBox, RoomLabel, RoomCheckBox, StartButton, StopButton, ClientLabel})
        RoomPromptLabel.Bounds = New Rectangle(10, 22, 75, 20)
        RoomPromptLabel.Text = "Room title:"
        RoomSelector.Bounds = New Rectangle(85, 19, 200, 22)
        RoomPictureBox.Bounds = New Rectangle(290, 19, 30, 22)
        RoomPictureBox.BackColor = Color.SteelBlue
        RoomLabel.Bounds = New Rectangle(10, 47, 310, 18)
        RoomCheckBox.Bounds = New Rectangle(10, 66, 310, 24)
        RoomCheckBox.Text = "Bring the room to the front when sending"
        StartButton.Bounds = New Rectangle(10, 97, 75, 27)
        StartButton.Text = "Start"
        StopButton.Bounds = New Rectangle(90, 97, 75, 27)
        StopButton.Text = "Stop"
        StopButton.Enabled = False
        ClientLabel.Bounds = New Rectangle(170, 102, 150, 18)
        '
        'UserGroup
        '
        UserGroup.Text = "Greeted users"
        UserGroup.Bounds = New Rectangle(10, 375, 330, 165)
        UserGroup.Controls.AddRange(New Control() {UserPictureBox, UserLabel, UserCheckBox, UserListBox, UserCountLabel, DeleteButton})
        UserPictureBox.Bounds = New Rectangle(10, 20, 30, 22)
        UserPictureBox.BackColor = Color.SteelBlue
        UserLabel.Bounds = New Rectangle(45, 23, 275, 18)
        UserCheckBox.Bounds = New Rectangle(10, 45, 310, 24)
        UserCheckBox.Text = "Greet each user only once"
        UserListBox.Bounds = New Rectangle(10, 72, 220, 84)
        UserCountLabel.Bounds = New Rectangle(240, 72, 80, 18)
        UserCountLabel.Text = "Greeted: 0"
        DeleteButton.Bounds = New Rectangle(240, 129, 80, 27)
        DeleteButton.Text = "Delete"
        '
        'Greeting
        '
        GreeterCheckBox.Bounds = New Rectangle(350, 30, 255, 24)
        GreeterCheckBox.Text = "Greet users who join"
        GreeterCheckBox.Checked = True
        MessageHintLabel.Bounds = New Rectangle(350, 56, 255, 16)
        MessageHintLabel.Text = "Greeting (%n is the name):"
        MessageTextBox.Bounds = New Rectangle(350, 74, 180, 22)
        MessageTextBox.Text = "Welcome to the room, %n!"
        MessageTextBox.ReadOnly = True
        EditButton.Bounds = New Rectangle(535, 72, 70, 26)
        EditButton.Text = "Edit"
        NicknameHintLabel.Bounds = New Rectangle(350, 104, 45, 18)
        NicknameHintLabel.Text = "Name:"
        NicknameTextBox.Bounds = New Rectangle(395, 101, 135, 22)
        JoinMessageButton.Bounds = New Rectangle(535, 99, 70, 26)
        JoinMessageButton.Text = "Greet"
        BotMessageRichTextBox.Bounds = New Rectangle(350, 130, 255, 45)
        BotMessageRichTextBox.ReadOnly = True
        '
        'CountryGroup
        '
        CountryGroup.Text = "Country"
        CountryGroup.Bounds = New Rectangle(350, 180, 255, 115)
        CountryGroup.Controls.AddRange(New Control() {CountryCheckBox, CountryPictureBox, CountryPromptLabel, CountryNameTextBox, CountryTextBox, CountryLabel})
        CountryCheckBox.Bounds = New Rectangle(10, 17, 200, 24)
        CountryCheckBox.Text = "Add a country line"
        CountryPictureBox.Bounds = New Rectangle(220, 18, 25, 22)
        CountryPictureBox.BackColor = Color.SeaGreen
        CountryPromptLabel.Bounds = New Rectangle(10, 45, 60, 18)
        CountryPromptLabel.Text = "Country:"
        CountryNameTextBox.Bounds = New Rectangle(70, 42, 175, 22)
        CountryNameTextBox.Enabled = False
        CountryTextBox.Bounds = New Rectangle(10, 67, 235, 22)
        CountryTextBox.Text = "Greetings to everyone in %c."
        CountryTextBox.Enabled = False
        CountryLabel.Bounds = New Rectangle(10, 92, 235, 18)
        '
        'Room lines and archive
        '
        LineHintLabel.Bounds = New Rectangle(350, 300, 255, 16)
        LineHintLabel.Text = "Last line in the room:"
        LastLineTextBox.Bounds = New Rectangle(350, 317, 255, 22)
        LastLineTextBox.ReadOnly = True
        LastLineHintLabel.Bounds = New Rectangle(350, 343, 255, 16)
        LastLineHintLabel.Text = "Without its time stamp:"
        LastLineNoTimeStampBox.Bounds = New Rectangle(350, 360, 255, 22)
        LastLineNoTimeStampBox.ReadOnly = True
        ArchiveRichTextBox.Bounds = New Rectangle(350, 388, 255, 120)
        ArchiveRichTextBox.ReadOnly = True
        UpButton.Bounds = New Rectangle(610, 388, 50, 27)
        UpButton.Text = "Up"
        DownButton.Bounds = New Rectangle(610, 481, 50, 27)
        DownButton.Text = "Down"
        ArchiveTextBox.Bounds = New Rectangle(350, 514, 125, 22)
        ArchiveTextBox.Text = "archive.txt"
        SaveButton.Bounds = New Rectangle(480, 512, 60, 26)
        SaveButton.Text = "Save"
        ClearButton.Bounds = New Rectangle(545, 512, 60, 26)
        ClearButton.Text = "Clear"
        '
        'SecondGroup
        '
        SecondGroup.Text = "Room details"
        SecondGroup.Bounds = New Rectangle(670, 30, 200, 325)
        SecondGroup.Controls.AddRange(New Control() {ServerHintLabel, ServerTextBox, NameHintLabel, AliasTextBox, ValueHintLabel, ColorTextBox, LimitHintLabel, MessageLimitTextBox, TopicHintLabel, TopicTextBox, PortHintLabel, SecondaryTextBox, RoomListBox, ChannelListBox, RoomListView, NameLabel, TimeLabel})
        ServerHintLabel.Bounds = New Rectangle(8, 23, 50, 18)
        ServerHintLabel.Text = "Server:"
        ServerTextBox.Bounds = New Rectangle(60, 20, 130, 22)
        NameHintLabel.Bounds = New Rectangle(8, 49, 50, 18)
        NameHintLabel.Text = "Alias:"
        AliasTextBox.Bounds = New Rectangle(60, 46, 130, 22)
        ValueHintLabel.Bounds = New Rectangle(8, 75, 50, 18)
        ValueHintLabel.Text = "Colour:"
        ColorTextBox.Bounds = New Rectangle(60, 72, 130, 22)
        LimitHintLabel.Bounds = New Rectangle(8, 101, 50, 18)
        LimitHintLabel.Text = "Limit:"
        MessageLimitTextBox.Bounds = New Rectangle(60, 98, 130, 22)
        TopicHintLabel.Bounds = New Rectangle(8, 127, 50, 18)
        TopicHintLabel.Text = "Topic:"
        TopicTextBox.Bounds = New Rectangle(60, 124, 130, 22)
        PortHintLabel.Bounds = New Rectangle(8, 153, 50, 18)
        PortHintLabel.Text = "Port:"
        SecondaryTextBox.Bounds = New Rectangle(60, 150, 130, 22)
        RoomListBox.Bounds = New Rectangle(8, 178, 88, 60)
        ChannelListBox.Bounds = New Rectangle(102, 178, 88, 60)
        RoomListView.Bounds = New Rectangle(8, 243, 182, 50)
        NameLabel.Bounds = New Rectangle(8, 298, 88, 18)
        NameLabel.Text = "Name"
        TimeLabel.Bounds = New Rectangle(102, 298, 88, 18)
        TimeLabel.Text = "Time"
        '
        'ExtraGroup
        '
        ExtraButton.Bounds = New Rectangle(670, 360, 95, 27)
        ExtraButton.Text = "Extra..."
        CreditsButton.Bounds = New Rectangle(775, 360, 95, 27)
        CreditsButton.Text = "Credits"
        ExtraGroup.Text = "Extra"
        ExtraGroup.Bounds = New Rectangle(670, 392, 200, 110)
        ExtraGroup.Controls.AddRange(New Control() {UnknownTextBox, WebBrowserCheckBox, WebBrowserTextBox})
        ExtraGroup.Visible = False
        UnknownTextBox.Bounds = New Rectangle(8, 20, 182, 22)
        UnknownTextBox.Text = "DlgGroupChat Window Class"
        WebBrowserCheckBox.Bounds = New Rectangle(8, 46, 182, 24)
        WebBrowserCheckBox.Text = "Open a page for each user"
        WebBrowserTextBox.Bounds = New Rectangle(8, 74, 182, 22)
        WebBrowserTextBox.Text = "https://example.com/users/%n"
        WebBrowserTextBox.Enabled = False
        FirstLinkLabel.Bounds = New Rectangle(670, 508, 200, 18)
        FirstLinkLabel.Text = "https://example.com/"
        SecondLinkLabel.Bounds = New Rectangle(670, 528, 200, 18)
        SecondLinkLabel.Text = "https://example.com/help/"
        PromptLabel.Bounds = New Rectangle(10, 548, 860, 18)
        PromptLabel.Text = "Point at a control to read what it does:"
        InfoLabel.Bounds = New Rectangle(10, 568, 860, 20)
        '
        'Components
        '
        ToolTip.SetToolTip(RoomPictureBox, "Find the room window")
        ToolTip.SetToolTip(UserPictureBox, "Find the room's chat text, input box and send button")
        ToolTip.SetToolTip(CountryPictureBox, "Switch the country line on or off")
        ToolTip.SetToolTip(FadeColor1Box, "First fade colour")
        ToolTip.SetToolTip(FadeColor2Box, "Second fade colour")
        ToolTip.SetToolTip(ChatMultiplierBox, "How many times each chat text is sent")
        FadeTimer.Interval = 300
        UserTimer.Interval = 1000
        ScrollTimer.Interval = 500
        ScrollTimer.Enabled = True
        '
        'ChatForm
        '
        ClientSize = New Size(880, 595)
        Controls.AddRange(New Control() {MainMenuStrip, SettingsGroup, RoomGroup, UserGroup, GreeterCheckBox, MessageHintLabel, MessageTextBox, EditButton, NicknameHintLabel, NicknameTextBox, JoinMessageButton, BotMessageRichTextBox, CountryGroup, LineHintLabel, LastLineTextBox, LastLineHintLabel, LastLineNoTimeStampBox, ArchiveRichTextBox, UpButton, DownButton, ArchiveTextBox, SaveButton, ClearButton, SecondGroup, ExtraButton, CreditsButton, ExtraGroup, FirstLinkLabel, SecondLinkLabel, PromptLabel, InfoLabel})
        Text = My.Application.Info.ProductName
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CreditsButton As System.Windows.Forms.Button
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FaderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ChatTextColorButton As System.Windows.Forms.Button
    Friend WithEvents FadeColor2Box As System.Windows.Forms.PictureBox
    Friend WithEvents FadeColor1Box As System.Windows.Forms.PictureBox
    Friend WithEvents MediumTextButton As System.Windows.Forms.Button
    Friend WithEvents UnderlineTextButton As System.Windows.Forms.Button
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents SmallTextButton As System.Windows.Forms.Button
    Friend WithEvents LargeTextButton As System.Windows.Forms.Button
    Friend WithEvents ItalicTextButton As System.Windows.Forms.Button
    Friend WithEvents BoldTextButton As System.Windows.Forms.Button
    Friend WithEvents SendRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ChatColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents SecondLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ChatMultiplierBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents InputErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents SecondGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ServerHintLabel As System.Windows.Forms.Label
    Friend WithEvents PortHintLabel As System.Windows.Forms.Label
    Friend WithEvents AliasTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MessageLimitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LimitHintLabel As System.Windows.Forms.Label
    Friend WithEvents NameHintLabel As System.Windows.Forms.Label
    Friend WithEvents TopicHintLabel As System.Windows.Forms.Label
    Friend WithEvents ValueHintLabel As System.Windows.Forms.Label
    Friend WithEvents ArchiveRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ArchiveTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents JoinMessageButton As System.Windows.Forms.Button
    Friend WithEvents GreeterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents MessageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MessageHintLabel As System.Windows.Forms.Label
    Friend WithEvents RoomListBox As System.Windows.Forms.ListBox
    Friend WithEvents UserListBox As System.Windows.Forms.ListBox
    Friend WithEvents BotMessageRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents SecondaryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NicknameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NicknameHintLabel As System.Windows.Forms.Label
    Friend WithEvents LastLineNoTimeStampBox As System.Windows.Forms.TextBox
    Friend WithEvents LastLineHintLabel As System.Windows.Forms.Label
    Friend WithEvents LastLineTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineHintLabel As System.Windows.Forms.Label
    Friend WithEvents FadeTimer As System.Windows.Forms.Timer
    Friend WithEvents UserCountLabel As System.Windows.Forms.Label
    Friend WithEvents ChannelListBox As System.Windows.Forms.ListBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ClientLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents RoomListView As System.Windows.Forms.ListView
    Friend WithEvents CountryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RoomLabel As System.Windows.Forms.Label
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents UserTimer As System.Windows.Forms.Timer
    Friend WithEvents UpButton As System.Windows.Forms.Button
    Friend WithEvents DownButton As System.Windows.Forms.Button
    Friend WithEvents ScrollTimer As System.Windows.Forms.Timer
    Friend WithEvents RoomGroup As System.Windows.Forms.GroupBox
    Friend WithEvents UserGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CountryGroup As System.Windows.Forms.GroupBox
    Friend Shadows WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToUseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents WebsiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountryNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CountryPromptLabel As System.Windows.Forms.Label
    Friend WithEvents CountryCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WebBrowserTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowserCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StopButton As System.Windows.Forms.Button
    Friend WithEvents RoomCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents RoomPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UserCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UserPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents CountryPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents RoomPromptLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents TopicTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExtraButton As System.Windows.Forms.Button
    Friend WithEvents ExtraGroup As System.Windows.Forms.GroupBox
    Friend WithEvents UnknownTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RoomSelector As PalRoomSelector.ctrlRoomSelector
End Class
