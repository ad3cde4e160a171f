''' <summary>
''' Art der Meldung, die der BackgroundWorker über ReportProgress an den Hauptprozess übergibt.
''' </summary>
Public Enum BGWProgressArt
    MELDUNG
    FORTSCHRITTSANZEIGE
    FEHLER
End Enum

''' <summary>
''' Fortschrittsmeldung vom BGW an den Hauptprozess (e.UserState). Als Struktur wird bei jedem
''' ReportProgress eine Kopie übergeben, so dass spätere Änderungen im BGW sie nicht mehr berühren.
''' </summary>
Public Structure BGWProgress
    Public Art As BGWProgressArt
    Public Meldung As String
    Public Counter As Integer
    Public Rekordanzahl As Integer
End Structure
