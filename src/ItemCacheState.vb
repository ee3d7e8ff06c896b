''' <summary>
''' LayoutParameters stores one message record: an id, subject and text, seven amounts, and show and
''' confirmation flags, all fixed by its constructor. ItemCacheState holds a hashtable and a stored
''' size that ApplyTo copies onto a form.
''' </summary>
Public Class LayoutParameters

    Private ID As Integer
    Private Subject As String
    Private Message As String

    Private Msg_Expenses As Double
    Private Msg_Rentals As Double
    Private Msg_Royalties As Double
    Private Msg_Commission As Double
    Private Msg_Dues As Double
    Private Msg_MiscEx As Double
    Private Msg_MiscRev As Double

    Private Show_msg As Boolean
    Private Confirmation_msg As Boolean


    ''' <summary>
    ''' Arguments map by position; the amounts are expenses, rent, royalties, commission, dues,
    ''' miscellaneous expense, then miscellaneous revenue.
    ''' </summary>
    Public Sub New(ByVal msgid As Integer, ByVal msgSubject As String, ByVal msgMessage As String, ByVal mExpenses As Double, ByVal mRent As Double, ByVal mRoy As Double, _
                   ByVal mComm As Double, ByVal mDues As Double, ByVal mMiscEx As Double, ByVal mMiscRev As Double, ByVal sMsg As Boolean, ByVal scMsg As Boolean)

        ID = msgid
        Subject = msgSubject
        Message = msgMessage

        Msg_Expenses = mExpenses
        Msg_Rentals = mRent
        Msg_Royalties = mRoy
        Msg_Commission = mComm
        Msg_Dues = mDues
        Msg_MiscEx = mMiscEx
        Msg_MiscRev = mMiscRev

        Show_msg = sMsg
        Confirmation_msg = scMsg

    End Sub


End Class

Public Class ItemCacheState

    Private msg_Collection As Hashtable = New Hashtable()

    ''' <summary>
    ''' Starts at 0 by 0, which IsEmpty reports as empty.
    ''' </summary>
    Private _messageExpandFormat As System.Drawing.Size = New System.Drawing.Size()

    Public Sub ApplyTo(ByVal form As Form)
        ' IsEmpty needs both dimensions zero, so a stored 0 by 300 would still resize the form.
        If Not _messageExpandFormat.IsEmpty Then form.Size = _messageExpandFormat
    End Sub

End Class
