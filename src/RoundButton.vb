''' <summary>
''' Clips the button to an ellipse spanning 90% of its client width and height, resetting Region on
''' every paint before the base drawing.
''' </summary>
Public NotInheritable Class RoundButton

    Inherits Button

    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)

        Dim Kuerzepfeil As New System.Drawing.Drawing2D.GraphicsPath

        Kuerzepfeil.AddEllipse(0, 0, CInt(ClientSize.Width * 0.9), CInt(ClientSize.Height * 0.9))
        Region = New System.Drawing.Region(Kuerzepfeil)

        MyBase.OnPaint(pe)

    End Sub

End Class
