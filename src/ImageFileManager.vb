''' <summary>
''' Main picture is always stored as Graphics\layer1.gp1; the three extra slots keep the picked
''' file's own name (with a suffix if a different picture has it) in DataFolder, and that name is
''' held in FormDataStore.Parameters(0).
''' </summary>
Friend Module ImageFileManager

    'Создаём переменную для хранения пути запуска программы
    Private basePath As String
    'Создаём переменную для хранения пути к графическим файлам
    Public DataFolder As Object = Application.StartupPath & "\Graphics\"

    'Открываем слой 1
    Public Sub BrowseMainImage()
        ' basePath is set only by LoadSavedImage, so it must run before this; otherwise the copy
        ' target becomes "\Graphics\layer1.gp1" at the root of the current drive.
        Dim fpath As String

        'Создаём диалог открытия файла
        Dim ofd As New OpenFileDialog

        ' ShowDialog's result is not checked; a new dialog starts with an empty FileName and
        ' cancel leaves it empty, so an empty fpath is taken as cancel.
        With ofd
            'Задаём заголовок диалога
            .Title = StringResources.OpenMainImageTitle(FormTextLoader.StepCounter)
            'Разрешаем только графику
            .Filter = StringResources.ImageFilter(FormTextLoader.StepCounter)
            'Задаём начальную папку
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            'Показываем диалог
            .ShowDialog()

            'Передаём переменной значение пути
            fpath = .FileName
            'Если файл не выбран или при выборе нажата отмена
            If fpath = String.Empty Then
                'Выводим сообщение о том, что файл не был выбран
                MsgBox(StringResources.FileNotSelected(FormTextLoader.StepCounter), vbInformation, ApplicationHost.GetForms().Hauptform.Text)
                'Если условие не выполнено
            ElseIf Not InstallationReportWriter.CanLoadImage(fpath) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'Во всех остальных случаях
            Else
                'Пробуем выполнить следующий участок кода
                Try
                    'Загружаем его в picturebox
                    Dim fileStream As New System.IO.FileStream(fpath, System.IO.FileMode.Open)
                    ' Each form gets its own Bitmap so the main picture shows both on the cover
                    ' form and on the report images form.
                    ApplicationHost.GetForms().CoverForm.pictureBox132.Image = New Bitmap(fileStream)
                    ' The first Bitmap has read the stream; the second reads it again from its start.
                    fileStream.Position = 0
                    ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail1.Image = New Bitmap(fileStream)
                    'Освобождаем память
                    fileStream.Close()
                    'Если выполнение пошло не так
                Catch
                    'Выводим сообщение о том, что не удалось открыть файл
                    MsgBox(StringResources.FileOpenError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                    'Загружаем прежний файл
                    LoadSavedImage()
                    'Прерываем выполнение
                    Return
                End Try
                'Пробуем выполнить следующий участок кода
                Try
                    'Перезаписываем слой
                    System.IO.File.Copy(fpath, basePath & "\Graphics\layer1.gp1", True)
                    'Если выполнение пошло не так
                Catch ex As Exception
                    'Выводим сообщение об ошибке
                    MsgBox(StringResources.FileSaveError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                End Try
            End If
        End With
    End Sub

    'Загружаем существующий слой 1
    Public Sub LoadSavedImage()
        'Инициализируем переменную пути в настоящей папке
        basePath = AppDomain.CurrentDomain.BaseDirectory()

        'Если файл существует
        If System.IO.File.Exists(basePath & "\Graphics\layer1.gp1") Then

            'Если условие не выполнено
            If Not InstallationReportWriter.CanLoadImage(basePath & "\Graphics\layer1.gp1") Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'если условие выполнено
            Else
                'Открываем его в picturebox
                Dim fileStream As New System.IO.FileStream(basePath & "\Graphics\layer1.gp1", System.IO.FileMode.Open)
                ' BaseDirectory ends with a backslash, so the path reads like
                ' "C:\App\\Graphics\layer1.gp1"; Windows accepts the doubled separator.
                ApplicationHost.GetForms().CoverForm.pictureBox132.Image = New Bitmap(fileStream)
                ' The first Bitmap has read the stream; the second reads it again from its start.
                fileStream.Position = 0
                ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail1.Image = New Bitmap(fileStream)

                'Освобождаем память
                fileStream.Close()
            End If
            'Если файл не существует
        Else
            'Очищаем picturebox
            ApplicationHost.GetForms().CoverForm.pictureBox132.Image = Nothing
            ' Both boxes are cleared together so the two forms stay in step when no main picture
            ' is saved.
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail1.Image = Nothing
        End If
    End Sub

    'Проверяем слой 2
    Public Sub ShowSlotOneImage()
        'Если файл существует
        If System.IO.File.Exists(DataFolder + FormDataStore.Parameters(0).LabelA) Then
            'Если условие не выполнено
            If Not InstallationReportWriter.CanLoadImage(DataFolder + FormDataStore.Parameters(0).LabelA) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'если условие выполнено
            Else
                'Открываем его в picturebox
                Dim fileStream As New System.IO.FileStream(DataFolder + CStr(FormDataStore.Parameters(0).LabelA), System.IO.FileMode.Open)
                ' The delete button is enabled only once a stored file has loaded. An empty slot
                ' name makes the path the folder itself, which File.Exists reports as false, so
                ' that case clears the box and disables the button.
                ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail2.Image = New Bitmap(fileStream)
                'Активируем кнопку удаления
                ApplicationHost.GetForms().FBerichtAuswahl.ActionButton5.Enabled = True

                'Освобождаем память
                fileStream.Close()
            End If
            'Если файл не существует
        Else
            'Очищаем picturebox
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail2.Image = Nothing
            'Деактивируем кнопку удаления
            ApplicationHost.GetForms().FBerichtAuswahl.ActionButton5.Enabled = False
        End If
    End Sub

    'Открываем слой 2
    Public Sub ImportSlotOneImage()
        ' fpath is the full chosen path; spath is the bare file name that is stored in DataFolder
        ' and saved in the slot.
        Dim fpath, spath As String

        'Создаём диалог открытия файла
        Dim ofd As New OpenFileDialog

        With ofd
            'Задаём заголовок диалога
            .Title = StringResources.OpenSlotOneTitle(FormTextLoader.StepCounter)
            'Разрешаем только графику
            .Filter = StringResources.ImageFilter(FormTextLoader.StepCounter)
            'Задаём начальную папку
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            'Показываем диалог
            .ShowDialog()

            'Передаём переменной значение пути
            fpath = .FileName
            ' Only the name is kept, so the same picture picked again maps to its stored file. A
            ' different picture under a stored name is stored under that name with a random suffix,
            ' so an existing file is never replaced.
            spath = .SafeFileName
            'Если файл не выбран или при выборе нажата отмена
            If fpath = String.Empty Then
                'Выводим сообщение о том, что файл не был выбран
                MsgBox(StringResources.FileNotSelected(FormTextLoader.StepCounter), vbInformation, ApplicationHost.GetForms().Hauptform.Text)
                'Если условие не выполнено
            ElseIf Not InstallationReportWriter.CanLoadImage(fpath) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'Во всех остальных случаях
            Else
                'Пробуем выполнить следующий участок кода
                Try
                    'Загружаем его в picturebox
                    Dim fileStream As New System.IO.FileStream(fpath, System.IO.FileMode.Open)
                    ' If this load throws, the catch below returns before the copy, so nothing is
                    ' stored and the slot keeps its earlier name.
                    ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail2.Image = New Bitmap(fileStream)
                    'Активируем кнопку удаления
                    ApplicationHost.GetForms().FBerichtAuswahl.ActionButton5.Enabled = True

                    'Освобождаем память
                    fileStream.Close()
                    'Если выполнение пошло не так
                Catch
                    'Выводим сообщение о том, что не удалось открыть файл
                    MsgBox(StringResources.FileOpenError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                    'Загружаем прежний файл
                    ShowSlotOneImage()
                    'Прерываем выполнение
                    Return
                End Try
                'Пробуем выполнить следующий участок кода
                Try
                    If System.IO.File.Exists(DataFolder + spath) AndAlso Not System.IO.File.ReadAllBytes(fpath).SequenceEqual(System.IO.File.ReadAllBytes(DataFolder + spath)) Then spath = System.IO.Path.GetFileNameWithoutExtension(spath) & "_" & System.IO.Path.GetFileNameWithoutExtension(System.IO.Path.GetRandomFileName()) & System.IO.Path.GetExtension(spath)
                    'Если целевого слоя нет
                    If Not System.IO.File.Exists(DataFolder + spath) Then
                        'Перезаписываем слой
                        System.IO.File.Copy(fpath, DataFolder + spath, True)
                    End If

                    'Сохраняем название файла
                    FormDataStore.Parameters(0).LabelA = spath

                    'Если выполнение пошло не так
                Catch ex As Exception
                    'Выводим сообщение об ошибке
                    MsgBox(StringResources.FileSaveError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                End Try
            End If
        End With
    End Sub

    'Очищаем слой 2
    Public Sub DeleteSlotOneImage()
        'Если подтверждение удаления получен отрицательный ответ
        If MsgBox(StringResources.ConfirmDeleteSlotOne(FormTextLoader.StepCounter), vbYesNo + vbQuestion, ApplicationHost.GetForms().Hauptform.Text) = vbNo Then
            'Прерываем выполнение
            Return
        End If
        'Пробуем выполнить следующий участок кода
        Try
            ' File.Delete does not throw when the file is already gone, so the slot is still
            ' cleared in that case. Deleting first means a failed delete leaves the name and the
            ' picture in place. A file another slot also names is kept for that slot.
            If Not {FormDataStore.Parameters(0).LabelB, FormDataStore.Parameters(0).LabelC}.Contains(FormDataStore.Parameters(0).LabelA, StringComparer.OrdinalIgnoreCase) Then System.IO.File.Delete(DataFolder + FormDataStore.Parameters(0).LabelA)
            ' Clearing the name makes ShowSlotOneImage treat the slot as empty on the next start.
            FormDataStore.Parameters(0).LabelA = String.Empty

            ' Box and button are reset only after the delete succeeds, keeping the view in line
            ' with the folder.
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail2.Image = Nothing
            ApplicationHost.GetForms().FBerichtAuswahl.ActionButton5.Enabled = False
            'Если выполнение пошло не так
        Catch ex As Exception
            'Выводим сообщение об ошибке
            MsgBox(StringResources.FileDeleteError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
        End Try
    End Sub


    'Проверяем слой 3
    Public Sub ShowSlotTwoImage()
        'Если файл существует
        If System.IO.File.Exists(DataFolder + FormDataStore.Parameters(0).LabelB) Then
            'Если условие не выполнено
            If Not InstallationReportWriter.CanLoadImage(DataFolder + FormDataStore.Parameters(0).LabelB) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'если условие выполнено
            Else
                'Открываем его в picturebox
                Dim fileStream As New System.IO.FileStream(DataFolder + CStr(FormDataStore.Parameters(0).LabelB), System.IO.FileMode.Open)
                ' The delete button is enabled only once the stored file for slot two has loaded.
                ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail3.Image = New Bitmap(fileStream)
                'Активируем кнопку удаления
                ApplicationHost.GetForms().FBerichtAuswahl.ActionButton6.Enabled = True

                'Освобождаем память
                fileStream.Close()
            End If
            'Если файл не существует
        Else
            'Очищаем picturebox
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail3.Image = Nothing
            'Деактивируем кнопку удаления
            ApplicationHost.GetForms().FBerichtAuswahl.ActionButton6.Enabled = False
        End If
    End Sub

    'Открываем слой 3
    Public Sub ImportSlotTwoImage()
        ' fpath is the full chosen path; spath is the bare file name that is stored in DataFolder
        ' and saved in the slot.
        Dim fpath, spath As String

        'Создаём диалог открытия файла
        Dim ofd As New OpenFileDialog

        With ofd
            'Задаём заголовок диалога
            .Title = StringResources.OpenSlotTwoTitle(FormTextLoader.StepCounter)
            'Разрешаем только графику
            .Filter = StringResources.ImageFilter(FormTextLoader.StepCounter)
            'Задаём начальную папку
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            'Показываем диалог
            .ShowDialog()

            'Передаём переменной значение пути
            fpath = .FileName
            ' The same picture under the same name shares one stored file; a different one gets a
            ' random suffix to its name, so an existing file is never replaced.
            spath = .SafeFileName
            'Если файл не выбран или при выборе нажата отмена
            If fpath = String.Empty Then
                'Выводим сообщение о том, что файл не был выбран
                MsgBox(StringResources.FileNotSelected(FormTextLoader.StepCounter), vbInformation, ApplicationHost.GetForms().Hauptform.Text)
                'Если условие не выполнено
            ElseIf Not InstallationReportWriter.CanLoadImage(fpath) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'Во всех остальных случаях
            Else
                'Пробуем выполнить следующий участок кода
                Try
                    'Загружаем его в picturebox
                    Dim fileStream As New System.IO.FileStream(fpath, System.IO.FileMode.Open)
                    ' If this load throws, the catch below returns before the copy, so the slot
                    ' keeps its earlier name.
                    ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail3.Image = New Bitmap(fileStream)
                    'Активируем кнопку удаления
                    ApplicationHost.GetForms().FBerichtAuswahl.ActionButton6.Enabled = True

                    'Освобождаем память
                    fileStream.Close()
                    'Если выполнение пошло не так
                Catch
                    'Выводим сообщение о том, что не удалось открыть файл
                    MsgBox(StringResources.FileOpenError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                    'Загружаем прежний файл
                    ShowSlotTwoImage()
                    'Прерываем выполнение
                    Return
                End Try
                'Пробуем выполнить следующий участок кода
                Try
                    If System.IO.File.Exists(DataFolder + spath) AndAlso Not System.IO.File.ReadAllBytes(fpath).SequenceEqual(System.IO.File.ReadAllBytes(DataFolder + spath)) Then spath = System.IO.Path.GetFileNameWithoutExtension(spath) & "_" & System.IO.Path.GetFileNameWithoutExtension(System.IO.Path.GetRandomFileName()) & System.IO.Path.GetExtension(spath)
                    'Если целевого слоя нет
                    If Not System.IO.File.Exists(DataFolder + spath) Then
                        'Перезаписываем слой
                        System.IO.File.Copy(fpath, DataFolder + spath, True)
                    End If

                    'Сохраняем название файла
                    FormDataStore.Parameters(0).LabelB = spath

                    'Если выполнение пошло не так
                Catch ex As Exception
                    'Выводим сообщение об ошибке
                    MsgBox(StringResources.FileSaveError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                End Try
            End If
        End With
    End Sub
    ''' <summary>
    ''' Deletes the stored slot two picture after the user confirms, then clears the saved name, the
    ''' box and the button.
    ''' </summary>
    Public Sub DeleteSlotTwoImage()

        'Если подтверждение удаления получен отрицательный ответ
        If MsgBox(StringResources.ConfirmDeleteSlotTwo(FormTextLoader.StepCounter), vbYesNo + vbQuestion, ApplicationHost.GetForms().Hauptform.Text) = vbNo Then
            'Прерываем выполнение
            Return
        End If
        'Пробуем выполнить следующий участок кода
        Try
            ' A missing file does not throw here, so the slot is still cleared; a failed delete
            ' leaves the name and the picture unchanged. A file another slot also names is kept.
            If Not {FormDataStore.Parameters(0).LabelA, FormDataStore.Parameters(0).LabelC}.Contains(FormDataStore.Parameters(0).LabelB, StringComparer.OrdinalIgnoreCase) Then System.IO.File.Delete(DataFolder + FormDataStore.Parameters(0).LabelB)
            FormDataStore.Parameters(0).LabelB = String.Empty

            ' Reached only after the delete and the name reset both succeed.
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail3.Image = Nothing
            ApplicationHost.GetForms().FBerichtAuswahl.ActionButton6.Enabled = False
            'Если выполнение пошло не так
        Catch ex As Exception
            'Выводим сообщение об ошибке
            MsgBox(StringResources.FileDeleteError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
        End Try
    End Sub

    'Проверяем слой 4
    Public Sub ShowSlotThreeImage()
        'Если файл существует
        If System.IO.File.Exists(DataFolder + FormDataStore.Parameters(0).LabelC) Then
            'Если условие не выполнено
            If Not InstallationReportWriter.CanLoadImage(DataFolder + FormDataStore.Parameters(0).LabelC) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'если условие выполнено
            Else
                'Открываем его в picturebox
                Dim fileStream As New System.IO.FileStream(DataFolder + CStr(FormDataStore.Parameters(0).LabelC), System.IO.FileMode.Open)
                ' The delete button is enabled only once the stored file for slot three has
                ' loaded.
                ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail4.Image = New Bitmap(fileStream)
                'Активируем кнопку удаления
                ApplicationHost.GetForms().FBerichtAuswahl.ActionButton8.Enabled = True

                'Освобождаем память
                fileStream.Close()
            End If
            'Если файл не существует
        Else
            'Очищаем picturebox
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail4.Image = Nothing
            'Деактивируем кнопку удаления
            ApplicationHost.GetForms().FBerichtAuswahl.ActionButton8.Enabled = False
        End If
    End Sub

    'Открываем слой 4
    Public Sub ImportSlotThreeImage()
        ' fpath is the full chosen path; spath is the bare file name that is stored in DataFolder
        ' and saved in the slot.
        Dim fpath, spath As String

        'Создаём диалог открытия файла
        Dim ofd As New OpenFileDialog

        ' Answering No or pressing cancel leaves FileName empty, which is reported as no file
        ' chosen.
        With ofd
            'Задаём заголовок диалога
            .Title = StringResources.OpenSlotThreeTitle(FormTextLoader.StepCounter)
            'Разрешаем только графику
            .Filter = StringResources.ImageFilter(FormTextLoader.StepCounter)
            'Задаём начальную папку
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            'Показываем диалог
            .ShowDialog()

            'Передаём переменной значение пути
            fpath = .FileName
            ' The same picture under the same name shares one stored file; a different one gets a
            ' random suffix to its name, so an existing file is never replaced.
            spath = .SafeFileName
            'Если файл не выбран или при выборе нажата отмена
            If fpath = String.Empty Then
                'Выводим сообщение о том, что файл не был выбран
                MsgBox(StringResources.FileNotSelected(FormTextLoader.StepCounter), vbInformation, ApplicationHost.GetForms().Hauptform.Text)
                'Если условие не выполнено
            ElseIf Not InstallationReportWriter.CanLoadImage(fpath) Then
                'Выводим сообщение о неподходящем типе файла
                MsgBox(StringResources.InvalidFileType(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                'Во всех остальных случаях
            Else
                'Пробуем выполнить следующий участок кода
                Try
                    'Загружаем его в picturebox
                    Dim fileStream As New System.IO.FileStream(fpath, System.IO.FileMode.Open)
                    ' If this load throws, the catch below returns before the copy, so the slot
                    ' keeps its earlier name.
                    ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail4.Image = New Bitmap(fileStream)
                    'Активируем кнопку удаления
                    ApplicationHost.GetForms().FBerichtAuswahl.ActionButton8.Enabled = True

                    'Освобождаем память
                    fileStream.Close()
                    'Если выполнение пошло не так
                Catch
                    'Выводим сообщение о том, что не удалось открыть файл
                    MsgBox(StringResources.FileOpenError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                    'Загружаем прежний файл
                    ShowSlotThreeImage()
                    'Прерываем выполнение
                    Return
                End Try
                'Пробуем выполнить следующий участок кода
                Try
                    If System.IO.File.Exists(DataFolder + spath) AndAlso Not System.IO.File.ReadAllBytes(fpath).SequenceEqual(System.IO.File.ReadAllBytes(DataFolder + spath)) Then spath = System.IO.Path.GetFileNameWithoutExtension(spath) & "_" & System.IO.Path.GetFileNameWithoutExtension(System.IO.Path.GetRandomFileName()) & System.IO.Path.GetExtension(spath)
                    'Если целевого слоя нет
                    If Not System.IO.File.Exists(DataFolder + spath) Then
                        'Перезаписываем слой
                        System.IO.File.Copy(fpath, DataFolder + spath, True)
                    End If

                    'Сохраняем название файла
                    FormDataStore.Parameters(0).LabelC = spath

                    'Если выполнение пошло не так
                Catch ex As Exception
                    'Выводим сообщение об ошибке
                    MsgBox(StringResources.FileSaveError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
                End Try
            End If
        End With
    End Sub

    'Очищаем слой 4
    Public Sub DeleteSlotThreeImage()
        'Если подтверждение удаления получен отрицательный ответ
        If MsgBox(StringResources.ConfirmDeleteSlotThree(FormTextLoader.StepCounter), vbYesNo + vbQuestion, ApplicationHost.GetForms().Hauptform.Text) = vbNo Then
            'Прерываем выполнение
            Return
        End If
        'Пробуем выполнить следующий участок кода
        Try
            ' A missing file does not throw here, so the slot is still cleared; a failed delete
            ' leaves the name and the picture unchanged. A file another slot also names is kept.
            If Not {FormDataStore.Parameters(0).LabelA, FormDataStore.Parameters(0).LabelB}.Contains(FormDataStore.Parameters(0).LabelC, StringComparer.OrdinalIgnoreCase) Then System.IO.File.Delete(DataFolder + FormDataStore.Parameters(0).LabelC)
            ' Clearing the name makes ShowSlotThreeImage treat the slot as empty on the next
            ' start.
            FormDataStore.Parameters(0).LabelC = String.Empty

            ' Reached only after the delete and the name reset both succeed, so the view matches
            ' the folder.
            ApplicationHost.GetForms().FBerichtAuswahl.Thumbnail4.Image = Nothing
            ApplicationHost.GetForms().FBerichtAuswahl.ActionButton8.Enabled = False
            'Если выполнение пошло не так
        Catch ex As Exception
            'Выводим сообщение об ошибке
            MsgBox(StringResources.FileDeleteError(FormTextLoader.StepCounter), vbCritical, ApplicationHost.GetForms().Hauptform.Text)
        End Try
    End Sub
End Module
