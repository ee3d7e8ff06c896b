Public Class FPreiseinheit

    Friend Function GetLabel1() As System.Windows.Forms.Label
        Return Label1
    End Function

    Friend Function GetOkButton() As System.Windows.Forms.Button
        Return OkButton
    End Function
End Class
