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

    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal HWnd As IntPtr, _
    ByVal Msg As Int32, ByVal wParam As Int32, ByVal lParam As System.Text.StringBuilder) As Int32
    End Function

    ''' <summary>
    ''' VBByRefStr lets the callee write into the string and copies the result back. The callee
    ''' cannot grow it, so for messages that return text the string must already be padded to the
    ''' length expected.
    ''' </summary>
    <DllImport("USER32", EntryPoint:="SendMessageW", ExactSpelling:=True, SetLastError:=True)> _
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
       ByVal wParam As Int32, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lParam As String) As Integer
    End Function

    ''' <summary>
    ''' A nonzero bEnable enables the window and zero disables it. The result is nonzero if the
    ''' window was disabled before the call.
    ''' </summary>
    <DllImport("user32", ExactSpelling:=True, SetLastError:=True)> _
      Public Shared Function EnableWindow(ByVal hwnd As IntPtr, ByVal bEnable As Int32) As Integer
    End Function


#Region "Functions_defination"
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
    Dim Scrolling As Boolean = ConstantLookup.mn(4812) <> 0
    Dim reload As Boolean
    Dim reloadPending As Boolean
    Dim ColorSet1 As Integer = ConstantLookup.mn(4816)
    Dim ColorSet2 As Integer = ConstantLookup.mn(4820)
    Dim CustomColor1 As Color = Color.Black
    Dim CustomColor2 As Color
    Dim fadeActive As Boolean = ConstantLookup.mn(4824) <> 0
    Dim fadeReversed As Boolean
    Dim mChatMultiplier As Integer = ConstantLookup.mn(4828)

    ''' <summary>
    ''' Handlers are attached only after InitializeComponent, because the controls are Nothing
    ''' before it. Each AddHandler adds one subscription, so adding the same one twice makes the
    ''' handler run twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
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
        AddHandler FirstLinkLabel.LinkClicked, AddressOf FirstLinkLabel_LinkClicked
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
        AddHandler UnknownTextBox.MouseEnter, AddressOf UnknownTextBox_MouseEnter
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
            Return ResourceStrings.nw(3822)
        End Get
    End Property
    Public ReadOnly Property RoomLabelText() As String
        Get
            Return ResourceStrings.nw(3873)
        End Get
    End Property
    Public ReadOnly Property UserLabelText() As String
        Get
            Return ResourceStrings.nw(3873)
        End Get
    End Property
    Public ReadOnly Property CountryLabelText() As String
        Get
            Return ResourceStrings.nw(3896)
        End Get
    End Property
    ''' <summary>
    ''' Each read calls the lookup again, and nothing is cached.
    ''' </summary>
    Public ReadOnly Property MinFadeInterval() As Integer
        Get
            Return ConstantLookup.mn(3312)
        End Get
    End Property
    Public ReadOnly Property MaxFadeInterval() As Integer
        Get
            Return ConstantLookup.mn(3316)
        End Get
    End Property
    Public ReadOnly Property FadeStepCount() As Integer
        Get
            Return ConstantLookup.mn(3320)
        End Get
    End Property
    Public ReadOnly Property FadeStartDelay() As Integer
        Get
            Return ConstantLookup.mn(3324)
        End Get
    End Property
    Public ReadOnly Property FadeEndDelay() As Integer
        Get
            Return ConstantLookup.mn(3328)
        End Get
    End Property
    Public ReadOnly Property FadeTickInterval() As Integer
        Get
            Return ConstantLookup.mn(3332)
        End Get
    End Property
#End Region

End Class
