''' <summary>
''' Energy carrier: index of EnergyFlows and input, the price record number.
''' </summary>
Public Enum EU
    wh = 11
    el = 12
    ck = 13
    wa = 17
    co2 = 20
End Enum

''' <summary>
''' Cost category: first index of kosten; 0 holds the total.
''' </summary>
Public Enum kk
    harbeit = 1
    fupreis = 2
    hgrundpreis = 3
    hwartung = 4
End Enum

''' <summary>
''' Index of EnergyFlows for the heat outputs; 0 is the sum of heating, cooling and hot water.
''' </summary>
Public Enum E_Waermeerzeugung
    v_Waermeverteilung = 0
    v_Fernwaerme = 11
    v_Kaeltebereitstellung = 13
    v_Warmwasser = 17
End Enum

''' <summary>
''' Values of fuehrungsart, 1-based like ControlInfos. The order is relied on.
''' </summary>
Public Enum E_Fuehrungsart
    Parallelbetrieb = 3
    bivalent_teilparallel = 4
    dynamisch_Neubauprojekt = 6
End Enum

''' <summary>
''' Values of FormTextLoader.StepCounter.
''' </summary>
Public Enum enumRace
    DE = 1
    DH = 2
    EL = 3
    LE = 4
    UD = 5
End Enum

''' <summary>
''' Values of DatabaseHelper.StageIndex.
''' </summary>
Public Enum enumGameType
    Onslaught = 4
    Survival = 5
    IpLp = 6
    IpBpPlague = 7
End Enum

''' <summary>
''' Values of StringTable.TableVersion.
''' </summary>
Public Enum enumEd
    Original1_5 = 1
    Original1_5_N = 2
    PoA = 3
    Maelstrom = 4
    VotE = 5
End Enum

''' <summary>
''' Values of SessionState.SettingsId of the two saved settings sets.
''' </summary>
Public Enum enumVersion
    original = 1
    songsOfDefiance = 2
End Enum
