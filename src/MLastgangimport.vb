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
