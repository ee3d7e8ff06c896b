''' <summary>
''' Draws a project heading onto a copy of a resource bitmap and shows it in the main form's banner
''' picture box. DrawBanner gathers the main form's font, white and a fixed point and calls
''' RenderBanner, which builds the heading text itself from ProjectForm.Data and the string tables.
''' </summary>
Module BannerRenderer


    Public LastBanner As Drawing.Bitmap


    ''' <summary>
    ''' Regeneriert das Projektname
    ''' </summary>
    Private Sub RenderBanner(titel As String, schrift As Font, farbe As Color, position As Point)

        Dim bannerBild As Bitmap

        'Bild vorbereiten in dem die ganzen Information hineingeschrieben werden sollen
        Dim _inhalt As Image = AppResources.GetBitmap55()

        Dim nBrush As New SolidBrush(farbe) : Dim bildStream As New IO.MemoryStream

        ''Überschrift
        Dim _Überschrift As Point

        'Hole die größe der derzeitigen Systemschrift
        Dim systemSchrift As Font = Drawing.SystemFonts.MenuFont
        Dim schriftGroesse As Integer = CInt(systemSchrift.SizeInPoints)

        schrift = New Font(StringTable2.GetString(643604021), 10, FontStyle.Bold)
        Dim font2 As Font = schrift
        font2 = New Font(StringTable2.GetString(643604021), 10, FontStyle.Regular)
        Dim ziel As New Size(_inhalt.Width, _inhalt.Height)
        ' Scaling to the resource's own size gives a separate drawable bitmap, so the resource
        ' image itself is not drawn on.
        Dim ausgangsbild As New Bitmap(_inhalt, ziel)
        Dim grafik As Graphics = Graphics.FromImage(ausgangsbild)

        _Überschrift.X = 115
        _Überschrift.Y = 12


        '...Überschrift schreiben
        If ProjectForm.Data.Location = "" Then
            grafik.DrawString(StringResources.MessageTable094(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & ProjectForm.Data.Name, font2, nBrush, _Überschrift)
        Else
            ' With a location the heading grows to prefix, separator, name, separator, second
            ' table entry, separator, location, all drawn at (115, 12) in the regular 10-point
            ' font.
            grafik.DrawString(StringResources.MessageTable094(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & ProjectForm.Data.Name & StringTable2.GetString(643529776) & StringResources.MessageTable095(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & ProjectForm.Data.Location, font2, nBrush, _Überschrift)
        End If

        ausgangsbild.Save(bildStream, Imaging.ImageFormat.Bmp)
        ' Reloading from the BMP stream and copying again gives the picture box a bitmap
        ' independent of the graphics and source bitmap disposed below.
        bannerBild = New Bitmap(bildStream)
        ApplicationHost.GetForms().Hauptform().BannerPictureBox().Image = New Bitmap(bannerBild)

        grafik.Dispose()
        ausgangsbild.Dispose()

    End Sub
    Public Sub DrawBanner()

        Dim schrift As Font


        Dim parameter As Point

        parameter.X = 220
        parameter.Y = 10

        schrift = ApplicationHost.GetForms().Hauptform().Font

        'Projektname aktualisieren
        RenderBanner(ProjectForm.Data.Name + StringResources.MessageTable095(FormTextLoader.StepCounter) + StringTable2.GetString(643529776) + ProjectForm.Data.Location, schrift, Color.White, parameter)

    End Sub

End Module
