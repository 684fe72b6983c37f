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
        RoomClassTextBox = New TextBox()
        WebBrowserCheckBox = New CheckBox()
        WebBrowserTextBox = New TextBox()
        WebsiteLinkLabel = New LinkLabel()
        SecondLinkLabel = New LinkLabel()
        PromptLabel = New Label()
        InfoLabel = New Label()
        ChatColorDialog = New ColorDialog()
        InputErrorProvider = New ErrorProvider(components)
        ToolTip = New ToolTip(components)
        FadeTimer = New Timer(components)
        UserTimer = New Timer(components)
        ScrollTimer = New Timer(components)
        SuspendLayout()
        AboutMenuItem.DropDownItems.AddRange(New ToolStripItem() {SecondAboutMenuItem, CreditsMenuItem, HowToUseMenuItem, WebsiteMenuItem})
        MainMenuStrip.Items.Add(AboutMenuItem)
        SettingsGroup.Text = "Chat text"
        SettingsGroup.SetBounds(10, 30, 330, 200)
        SettingsGroup.Controls.AddRange(New Control() {SendRichTextBox, BoldTextButton, ItalicTextButton, UnderlineTextButton, SmallTextButton, MediumTextButton, LargeTextButton, ChatTextColorButton, FaderCheckBox, FadeColor1Box, FadeColor2Box, ChatMultiplierBox, SendButton})
        SendRichTextBox.SetBounds(10, 20, 310, 80)
        BoldTextButton.SetBounds(10, 105, 30, 25)
        BoldTextButton.Text = "B"
        ItalicTextButton.SetBounds(45, 105, 30, 25)
        ItalicTextButton.Text = "I"
        UnderlineTextButton.SetBounds(80, 105, 30, 25)
        UnderlineTextButton.Text = "U"
        SmallTextButton.SetBounds(130, 105, 60, 25)
        SmallTextButton.Text = "Small"
        MediumTextButton.SetBounds(195, 105, 60, 25)
        MediumTextButton.Text = "Medium"
        LargeTextButton.SetBounds(260, 105, 60, 25)
        LargeTextButton.Text = "Large"
        ChatTextColorButton.SetBounds(10, 135, 100, 25)
        ChatTextColorButton.Text = "Text colour"
        FaderCheckBox.SetBounds(130, 137, 60, 22)
        FaderCheckBox.Text = "Fade"
        FadeColor1Box.SetBounds(195, 137, 25, 22)
        FadeColor1Box.BackColor = Color.Red
        FadeColor1Box.BorderStyle = BorderStyle.FixedSingle
        FadeColor2Box.SetBounds(225, 137, 25, 22)
        FadeColor2Box.BackColor = Color.Blue
        FadeColor2Box.BorderStyle = BorderStyle.FixedSingle
        ChatMultiplierBox.SetBounds(260, 137, 60, 22)
        ChatMultiplierBox.Minimum = 1
        SendButton.SetBounds(230, 165, 90, 28)
        SendButton.Text = "Send"
        RoomGroup.Text = "Chat room"
        RoomGroup.SetBounds(10, 235, 330, 135)
        RoomGroup.Controls.AddRange(New Control() {RoomPromptLabel, RoomSelector, RoomPictureBox, RoomLabel, RoomCheckBox, StartButton, StopButton, ClientLabel})
        RoomPromptLabel.SetBounds(10, 22, 75, 20)
        RoomPromptLabel.Text = "Room title:"
        RoomSelector.SetBounds(85, 19, 200, 22)
        RoomPictureBox.SetBounds(290, 19, 30, 22)
        RoomPictureBox.BackColor = Color.SteelBlue
        RoomLabel.SetBounds(10, 47, 310, 18)
        RoomCheckBox.SetBounds(10, 66, 310, 24)
        RoomCheckBox.Text = "Bring the room to the front when sending"
        StartButton.SetBounds(10, 97, 75, 27)
        StartButton.Text = "Start"
        StopButton.SetBounds(90, 97, 75, 27)
        StopButton.Text = "Stop"
        StopButton.Enabled = False
        ClientLabel.SetBounds(170, 102, 150, 18)
        UserGroup.Text = "Greeted users"
        UserGroup.SetBounds(10, 375, 330, 165)
        UserGroup.Controls.AddRange(New Control() {UserPictureBox, UserLabel, UserCheckBox, UserListBox, UserCountLabel, DeleteButton})
        UserPictureBox.SetBounds(10, 20, 30, 22)
        UserPictureBox.BackColor = Color.SteelBlue
        UserLabel.SetBounds(45, 23, 275, 18)
        UserCheckBox.SetBounds(10, 45, 310, 24)
        UserCheckBox.Text = "Greet each user only once"
        UserListBox.SetBounds(10, 72, 220, 84)
        UserCountLabel.SetBounds(240, 72, 80, 18)
        UserCountLabel.Text = "Greeted: 0"
        DeleteButton.SetBounds(240, 129, 80, 27)
        DeleteButton.Text = "Delete"
        GreeterCheckBox.SetBounds(350, 30, 255, 24)
        GreeterCheckBox.Text = "Greet users who join"
        GreeterCheckBox.Checked = True
        MessageHintLabel.SetBounds(350, 56, 255, 16)
        MessageHintLabel.Text = "Greeting (%n is the name):"
        MessageTextBox.SetBounds(350, 74, 180, 22)
        MessageTextBox.Text = "Welcome to the room, %n!"
        MessageTextBox.ReadOnly = True
        EditButton.SetBounds(535, 72, 70, 26)
        EditButton.Text = "Edit"
        NicknameHintLabel.SetBounds(350, 104, 45, 18)
        NicknameHintLabel.Text = "Name:"
        NicknameTextBox.SetBounds(395, 101, 135, 22)
        JoinMessageButton.SetBounds(535, 99, 70, 26)
        JoinMessageButton.Text = "Greet"
        BotMessageRichTextBox.SetBounds(350, 130, 255, 45)
        BotMessageRichTextBox.ReadOnly = True
        CountryGroup.Text = "Country"
        CountryGroup.SetBounds(350, 180, 255, 115)
        CountryGroup.Controls.AddRange(New Control() {CountryCheckBox, CountryPictureBox, CountryPromptLabel, CountryNameTextBox, CountryTextBox, CountryLabel})
        CountryCheckBox.SetBounds(10, 17, 200, 24)
        CountryCheckBox.Text = "Add a country line"
        CountryPictureBox.SetBounds(220, 18, 25, 22)
        CountryPictureBox.BackColor = Color.SeaGreen
        CountryPromptLabel.SetBounds(10, 45, 60, 18)
        CountryPromptLabel.Text = "Country:"
        CountryNameTextBox.SetBounds(70, 42, 175, 22)
        CountryNameTextBox.Enabled = False
        CountryTextBox.SetBounds(10, 67, 235, 22)
        CountryTextBox.Text = "Greetings to everyone in %c."
        CountryTextBox.Enabled = False
        CountryLabel.SetBounds(10, 92, 235, 18)
        LineHintLabel.SetBounds(350, 300, 255, 16)
        LineHintLabel.Text = "Last line in the room:"
        LastLineTextBox.SetBounds(350, 317, 255, 22)
        LastLineTextBox.ReadOnly = True
        LastLineHintLabel.SetBounds(350, 343, 255, 16)
        LastLineHintLabel.Text = "Without its time stamp:"
        LastLineNoTimeStampBox.SetBounds(350, 360, 255, 22)
        LastLineNoTimeStampBox.ReadOnly = True
        ArchiveRichTextBox.SetBounds(350, 388, 255, 120)
        ArchiveRichTextBox.ReadOnly = True
        UpButton.SetBounds(610, 388, 50, 27)
        UpButton.Text = "Up"
        DownButton.SetBounds(610, 481, 50, 27)
        DownButton.Text = "Down"
        ArchiveTextBox.SetBounds(350, 514, 125, 22)
        ArchiveTextBox.Text = "archive.txt"
        SaveButton.SetBounds(480, 512, 60, 26)
        SaveButton.Text = "Save"
        ClearButton.SetBounds(545, 512, 60, 26)
        ClearButton.Text = "Clear"
        SecondGroup.Text = "Room details"
        SecondGroup.SetBounds(670, 30, 200, 325)
        SecondGroup.Controls.AddRange(New Control() {ServerHintLabel, ServerTextBox, NameHintLabel, AliasTextBox, ValueHintLabel, ColorTextBox, LimitHintLabel, MessageLimitTextBox, TopicHintLabel, TopicTextBox, PortHintLabel, SecondaryTextBox, RoomListBox, ChannelListBox, RoomListView, NameLabel, TimeLabel})
        ServerHintLabel.SetBounds(8, 23, 50, 18)
        ServerHintLabel.Text = "Server:"
        ServerTextBox.SetBounds(60, 20, 130, 22)
        NameHintLabel.SetBounds(8, 49, 50, 18)
        NameHintLabel.Text = "Alias:"
        AliasTextBox.SetBounds(60, 46, 130, 22)
        ValueHintLabel.SetBounds(8, 75, 50, 18)
        ValueHintLabel.Text = "Colour:"
        ColorTextBox.SetBounds(60, 72, 130, 22)
        LimitHintLabel.SetBounds(8, 101, 50, 18)
        LimitHintLabel.Text = "Limit:"
        MessageLimitTextBox.SetBounds(60, 98, 130, 22)
        TopicHintLabel.SetBounds(8, 127, 50, 18)
        TopicHintLabel.Text = "Topic:"
        TopicTextBox.SetBounds(60, 124, 130, 22)
        PortHintLabel.SetBounds(8, 153, 50, 18)
        PortHintLabel.Text = "Port:"
        SecondaryTextBox.SetBounds(60, 150, 130, 22)
        RoomListBox.SetBounds(8, 178, 88, 60)
        ChannelListBox.SetBounds(102, 178, 88, 60)
        RoomListView.SetBounds(8, 243, 182, 50)
        NameLabel.SetBounds(8, 298, 88, 18)
        NameLabel.Text = "Name"
        TimeLabel.SetBounds(102, 298, 88, 18)
        TimeLabel.Text = "Time"
        ExtraButton.SetBounds(670, 360, 95, 27)
        ExtraButton.Text = "Extra..."
        CreditsButton.SetBounds(775, 360, 95, 27)
        CreditsButton.Text = "Credits"
        ExtraGroup.Text = "Extra"
        ExtraGroup.SetBounds(670, 392, 200, 110)
        ExtraGroup.Controls.AddRange(New Control() {RoomClassTextBox, WebBrowserCheckBox, WebBrowserTextBox})
        ExtraGroup.Visible = False
        RoomClassTextBox.SetBounds(8, 20, 182, 22)
        RoomClassTextBox.Text = "DlgGroupChat Window Class"
        WebBrowserCheckBox.SetBounds(8, 46, 182, 24)
        WebBrowserCheckBox.Text = "Open a page for each user"
        WebBrowserTextBox.SetBounds(8, 74, 182, 22)
        WebBrowserTextBox.Text = "https://example.com/users/%n"
        WebBrowserTextBox.Enabled = False
        WebsiteLinkLabel.SetBounds(670, 508, 200, 18)
        WebsiteLinkLabel.Text = "https://example.com/"
        SecondLinkLabel.SetBounds(670, 528, 200, 18)
        SecondLinkLabel.Text = "https://example.com/help/"
        PromptLabel.SetBounds(10, 548, 860, 18)
        PromptLabel.Text = "Point at a control to read what it does:"
        InfoLabel.SetBounds(10, 568, 860, 20)
        ToolTip.SetToolTip(RoomPictureBox, "Find the room window")
        ToolTip.SetToolTip(UserPictureBox, "Find the room's chat text, input box and send button")
        ToolTip.SetToolTip(CountryPictureBox, "Switch the country line on or off")
        FadeTimer.Interval = 300
        UserTimer.Interval = 1000
        ScrollTimer.Interval = 500
        ScrollTimer.Enabled = True
        ClientSize = New Size(880, 595)
        Controls.AddRange(New Control() {MainMenuStrip, SettingsGroup, RoomGroup, UserGroup, GreeterCheckBox, MessageHintLabel, MessageTextBox, EditButton, NicknameHintLabel, NicknameTextBox, JoinMessageButton, BotMessageRichTextBox, CountryGroup, LineHintLabel, LastLineTextBox, LastLineHintLabel, LastLineNoTimeStampBox, ArchiveRichTextBox, UpButton, DownButton, ArchiveTextBox, SaveButton, ClearButton, SecondGroup, ExtraButton, CreditsButton, ExtraGroup, WebsiteLinkLabel, SecondLinkLabel, PromptLabel, InfoLabel})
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
    Friend WithEvents WebsiteLinkLabel As System.Windows.Forms.LinkLabel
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
    Friend WithEvents RoomClassTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RoomSelector As PalRoomSelector.ctrlRoomSelector
End Class
