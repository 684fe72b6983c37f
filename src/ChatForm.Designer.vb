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
