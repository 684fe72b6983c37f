' Stand-in for the outside control library that picks a chat room, which can't be had here:
' a plain combo box into which the user types the room window's title.
Namespace PalRoomSelector
    Public Class ctrlRoomSelector
        Inherits System.Windows.Forms.ComboBox
    End Class
End Namespace
