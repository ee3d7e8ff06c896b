Option Explicit On
Option Infer Off
Imports System.IO

Module MLastgangimport


    <Serializable()> Private Structure schluesseltyp
        Dim wort As String
        Dim punkte As Long
    End Structure

    <Serializable()> Private Structure normdatentyp
        Dim datum As String
        Dim Time As String
        Dim wert As Double
    End Structure
    Private _normData() As normdatentyp
    Private _keyTable(1, 1) As String
    Private _fileText As String
    Private _safeFileName As String
    Public _loadProfiles() As MSenken.waermelastgangtyp 'clngTypWaerme
    Public _loadIndex As Integer
    Public IsLoaded As Boolean
    Public IsSaved As Boolean
    Public IsValid As Boolean
    Public IsDirty As Boolean
    Public IsEnabled As Boolean
    Public _lastDirectory As String
    Public _counter As Integer


    ''' <summary>
    ''' Multiplies the values in place, so a second call scales them again. Element 0 is never
    ''' scaled because each loop starts at 1. UBound throws if _normData has not been dimensioned
    ''' yet.
    ''' </summary>
    Public Sub ScaleValues()
        'Temperaturarbeit oder Leistungsmittel normieren
        Select Case MWaerme.SelectedProfileId
            ' Profile 1 and ids below 1 leave the values unchanged.
            Case 1
            Case 2  'WP\Heizwerte pro kw monat
                For i As Long = 1 To UBound(_normData)
                    _normData(i).wert = _normData(i).wert * MWaerme.ScaleFactor
                Next
                'Erd oder Fernwärme
            Case 3
                For i As Long = 1 To UBound(_normData)
                    _normData(i).wert = _normData(i).wert * MWaerme.ScaleFactor
                Next
            ' Ids above 3 read their factor from the price table offset by 3. For example, id 5
            ' uses Records(2).Factor.
            Case Is > 3
                For i As Long = 1 To UBound(_normData)
                    _normData(i).wert = _normData(i).wert * PriceTable.Records(MWaerme.SelectedProfileId - 3).Factor
                Next
        End Select
    End Sub 'Ende ScaleValues


    Public Function BrowseFile() As String
        Dim krcDialog As New System.Windows.Forms.OpenFileDialog
        BrowseFile = String.Empty
        With krcDialog
            .Title = StringResources.MessageTable001(FormTextLoader.StepCounter)
            .Filter = StringResources.MessageTable002(FormTextLoader.StepCounter)

            If _lastDirectory = String.Empty Then
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Else
                .InitialDirectory = _lastDirectory
            End If
            ' The dialog result is not checked. An empty FileName is what signals that no file was
            ' chosen.
            .ShowDialog()
            BrowseFile = krcDialog.FileName
            _safeFileName = krcDialog.SafeFileName
            ' On cancel, FileName is empty, so GetDirectoryName throws and the previous folder is
            ' kept.
            Try
                _lastDirectory = Path.GetDirectoryName(krcDialog.FileName)
            Catch

            End Try
            If BrowseFile = String.Empty Then
                MsgBox(StringResources.MessageTable003(FormTextLoader.StepCounter), MsgBoxStyle.Information, ApplicationHost.GetForms.Hauptform.Text)
                BrowseFile = String.Empty
            End If
        End With
    End Function

    ''' <summary>
    ''' Reads the chosen text file: one measurement per line, with date, time and value separated
    ''' by semicolons (a decimal comma is accepted). _keyTable keeps the split fields per line and
    ''' _normData the values, 1-based like the loops of ScaleValues.
    ''' </summary>
    Public Sub ReadFile(ByVal fileName As String)
        Dim lines() As String
        Dim fields() As String
        _fileText = File.ReadAllText(fileName)
        lines = Split(Replace(_fileText.Trim(), vbCr, String.Empty), vbLf)
        ReDim _keyTable(UBound(lines), 2)
        ReDim _normData(UBound(lines) + 1)
        For i As Integer = 0 To UBound(lines)
            fields = Split(lines(i), ";")
            For j As Integer = 0 To Math.Min(UBound(fields), 2)
                _keyTable(i, j) = Trim(fields(j))
            Next
            _normData(i + 1).datum = _keyTable(i, 0)
            _normData(i + 1).Time = _keyTable(i, 1)
            _normData(i + 1).wert = Val(Replace(_keyTable(i, 2) & String.Empty, ",", "."))
        Next
    End Sub

    ''' <summary>
    ''' Asks for a file, reads and scales it, and adds it as a new profile in quarter hours. When
    ''' profiles exist already, FLastgang_Abfrage_Addieren asks how to combine them; _counter 2
    ''' (subtract) marks the new profile negativ for the summation. Lines whose date and time do
    ''' not form a date are skipped.
    ''' </summary>
    Public Sub ImportFile()
        Dim fileName As String = BrowseFile()
        Dim moment As Date
        If fileName = String.Empty Then Exit Sub
        With ApplicationHost.GetForms.Hauptform
            .ImportFileTextBox.Text = _safeFileName
            .ImportPathTextBox.Text = _lastDirectory
        End With
        ReadFile(fileName)
        ScaleValues()
        _counter = 1
        If _loadIndex > 0 Then ApplicationHost.GetForms.FLastgang_Abfrage_Addieren.ShowDialog()

        _loadIndex += 1
        ReDim Preserve _loadProfiles(_loadIndex)
        With _loadProfiles(_loadIndex)
            .wertheizungsumme = New Double(12, 31, 24, 3) {}
            .wertheizunght = New Double(12, 31, 24, 3) {}
            .wertheizungmt = New Double(12, 31, 24, 3) {}
            .wertheizungnt = New Double(12, 31, 24, 3) {}
            .wertww = New Double(12, 31, 24, 3) {}
            .wertkaelte = New Double(12, 31, 24, 3) {}
            .vorhanden = New Boolean(12, 31, 24, 3) {}
            .bezeichnung = _safeFileName
            .negativ = (_counter = 2)
            For i As Long = 1 To UBound(_normData)
                If IsDate(_normData(i).datum & " " & _normData(i).Time) Then
                    moment = CDate(_normData(i).datum & " " & _normData(i).Time)
                    .wertheizungsumme(moment.Month, moment.Day, moment.Hour, moment.Minute \ 15) += _normData(i).wert
                    .vorhanden(moment.Month, moment.Day, moment.Hour, moment.Minute \ 15) = True
                End If
            Next
        End With
    End Sub

    Public Sub ResetData()

        'nimmt die tageszählpunktwerte auf, ev nur 0.25 element nehmen bei leistungsmittel
        ReDim MWaerme.LoadTable(12, 31, 24, 3)
        _loadIndex = 0
        ' Erased arrays are Nothing afterwards and must be redimensioned before any access.
        Erase _loadProfiles 'MWaerme.lastgangwaermetyp vorhandene Heizverbraucher
        ' An upper bound of 8760 gives 8761 elements, so hours 1 to 8760 can be indexed directly.
        ReDim MWaerme.HighTariffHeatingValues(8760)
        ReDim MWaerme.MidTariffHeatingValues(8760)
        ReDim MWaerme.LowTariffHeatingValues(8760)
        ReDim MWaerme.HotWaterValues(8760)
        ReDim MWaerme.CoolingValues(8760)

        Erase MWaerme.HighTariffEntries 'tageswochenfenster für kurzzeitnutzung array nach datum sortiert aus zufallfunktion
        Erase MWaerme.MidTariffEntries 'datum end nach datum sortiert aus zufallfunktion
        Erase MWaerme.LowTariffEntries
        Erase MWaerme.HotWaterEntries
        Erase MWaerme.CoolingEntries
        Erase MWaerme.SortedHighTariff 'tageswochenfenster für kurzzeitnutzung array nach datum sortiert aus zufallfunktion
        Erase MWaerme.SortedMidTariff 'datum end nach datum sortiert aus zufallfunktion
        Erase MWaerme.SortedLowTariff
        Erase MWaerme.SortedHotWater
        Erase MWaerme.SortedCooling
        With ApplicationHost.GetForms.Hauptform
            .ImportFileTextBox.Text = String.Empty
            .ImportPathTextBox.Text = String.Empty
        End With
    End Sub
End Module
