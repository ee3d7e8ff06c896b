''' <summary>
''' Holds a project's general data in one shared structure and moves it between that structure and
''' the project data form. ShowProjectForm copies each field into its text box, sets the layout,
''' loads the saved image and opens the form modally. SaveFormData copies the boxes back into Data
''' and passes the active run id, name and location to ProfileStore.UpdateRecordName. The banner and
''' the small detail dialog read and write Data directly as well.
''' </summary>
Module ProjectForm

    Public Data As ProjectFields

    ''' <summary>√
    ''' Ruft die Allgemeinen Daten eines Projektes ab (zum Bearbeiten)
    ''' </summary>
    Public Sub ShowProjectForm(ohneInfo As Boolean, ohneBild As Boolean)

        With ApplicationHost.GetForms().FProjektdaten

            'Textbox mit Daten füllen
            .GetTextBox9().Text = Data.ProjectNumber
            .GetNameTextBox().Text = Data.Name
            .GetTextBox2().Text = Data.Code
            .GetTextBox3().Text = Data.[Alias]
            .GetTextBox5().Text = Data.Address
            .GetTextBox4().Text = Data.Location
            .GetTextBox14().Text = Data.Fax
            .GetTextBox13().Text = Data.Email
            .GetTextBox12().Text = Data.Website
            .GetTextBox11().Text = Data.Notes
            .GetRemarksTextBox().Text = Data.Remarks
            .GetTextBox6().Text = Data.Owner
            .GetTextBox7().Text = Data.Contact
            .GetTextBox8().Text = Data.Phone

            ' The check box is forced on and locked each time the form opens, whatever state it
            ' was left in.
            .GetCheckBox3().Checked = True
            .GetCheckBox3().Enabled = False
            .GetTransferButton().Enabled = True

            .GetGroupBox4().Visible = Not ohneInfo
            .GetPictureBox1().Visible = Not ohneBild
            .GetButton2().Visible = Not ohneBild

            ' Only when both the info group and the picture are hidden does the form shrink to 470
            ' wide with the button at x 199; one visible part keeps the 896 width and x 412.
            If ohneInfo And ohneBild Then
                .Width = 470
                .GetButton1().Location = New Point(199, .GetButton1().Location.Y)
            Else
                .Width = 896
                .GetButton1().Location = New Point(412, .GetButton1().Location.Y)
            End If

            ' The saved image is loaded before ShowDialog, because ShowDialog blocks until the
            ' form closes.
            ImageFileManager.LoadSavedImage()

            .ShowDialog()
        End With

    End Sub 'allgemeine Daten

    ''' <summary>√
    ''' Spreichert die Allgemeinen Daten eines Projektes
    ''' </summary>
    Public Sub SaveFormData()

        With ApplicationHost.GetForms().FProjektdaten

            'Datenübernahme aus der Textbox-Feldern
            Data.ProjectNumber = .GetTextBox9().Text
            Data.Name = .GetNameTextBox().Text
            Data.Code = .GetTextBox2().Text
            Data.[Alias] = .GetTextBox3().Text
            Data.Location = .GetTextBox4().Text
            Data.Address = .GetTextBox5().Text
            Data.Owner = .GetTextBox6().Text
            Data.Contact = .GetTextBox7().Text
            Data.Phone = .GetTextBox8().Text
            Data.Fax = .GetTextBox14().Text
            Data.Email = .GetTextBox13().Text
            Data.Website = .GetTextBox12().Text
            Data.Notes = .GetTextBox11().Text
            Data.Remarks = .GetRemarksTextBox().Text


        End With

        'Überschrift aktualisieren!

        ProfileStore.UpdateRecordName(FormDataStore.State.ActiveRunId, Data.Name, Data.Location)
    End Sub

    'Allgemeine Daten eines Projektes
    Public Structure ProjectFields
        ''' <summary>
        ''' As a structure in a module field, Data is changed in place by assignments such as
        ''' Data.Name; strings never assigned stay Nothing, which a text box shows as empty.
        ''' </summary>
        Dim ProjectNumber As String
        Dim Name As String
        Dim Code As String
        Dim [Alias] As String
        Dim Address As String
        Dim Location As String
        Dim Owner As String
        Dim Contact As String
        Dim Phone As String
        Dim Fax As String
        Dim Email As String
        Dim Website As String
        Dim Notes As String
        Dim Remarks As String
        ''' <summary>
        ''' SpareA through Company are neither filled nor read by the two methods above.
        ''' </summary>
        Dim SpareA As String
        Dim SpareB As String
        Dim ProjectTitle As String
        Dim Author As String
        Dim Company As String


    End Structure

End Module
