''' <summary>
''' A date-time picker that adjusts its native control as soon as a window handle exists. It reads a
''' style value with one message, ORs in two flag bits and writes the result back with another. This
''' happens before the base handler runs, and is repeated on every handle re-creation.
''' </summary>
Friend Class CalendarStyledDatePicker : Inherits DateTimePicker

    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, _
                                                        ByVal wMsg As Int32, _
                                                        ByVal wParam As IntPtr, _
                                                        ByVal lParam As IntPtr) As IntPtr

    Public Sub New()
        MyBase.New()


    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        Dim TimeFormat As Integer

        TimeFormat = CType(SendMessage(Me.Handle, &H1000 + 12, IntPtr.Zero, IntPtr.Zero), Int32)
        TimeFormat = TimeFormat Or (&H10 Or &H8)
        SendMessage(Me.Handle, &H1000 + 11, IntPtr.Zero, CType(TimeFormat, IntPtr))
        MyBase.OnHandleCreated(e)

    End Sub

End Class
