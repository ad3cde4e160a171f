Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the Adressen dataset once and keeps references to three of its fields in module-wide
''' variables. Callers run BPAdressen_Initialisieren before they read BPAdressen or any of these
''' field variables.
''' </summary>
Module mdlbpkonstAdressen

    ' Konstante: BPAdressen_Initialisieren()
    Public BPAdressen As AutoDataSet

    ' Konstante: BPKonstAdressen_init()
    Public BPAdressen_AdrNr As AutoField = Nothing
    Public BPAdressen_AuslKdEUKz As AutoField = Nothing
    Public BPAdressen_Status As AutoField = Nothing


    ' Konstante: BPKonstAdressen_init
    '***********************************************************************************************************************
    Public Sub BPKonstAdressen_init()

        ' If the dataset has no field of a given name, that lookup fails and the error is skipped.
        ' The variable then keeps its earlier value, which is Nothing on first use, and the
        ' remaining fields are still resolved.
        On Error Resume Next

        BPAdressen_AdrNr = BPAdressen.Fields("AdrNr")
        BPAdressen_AuslKdEUKz = BPAdressen.Fields("AuslKdEUKz")
        BPAdressen_Status = BPAdressen.Fields("Status")

    End Sub

    ' Konstante: BPAdressen_Initialisieren
    '***********************************************************************************************************************
    ' NeuOeffnen: eine schon geöffnete Tabelle wird neu geöffnet, damit inzwischen im büro+ erfasste Datensätze gelesen werden.
    Public Function BPAdressen_Initialisieren(Optional ByVal MitInit As Boolean = True, Optional ByVal NeuOeffnen As Boolean = False) As Boolean
        ' Removing both keys makes the block below create a fresh dataset. With MitInit it also
        ' resolves the field variables again, so they point into the new dataset instead of the
        ' old one.
        If NeuOeffnen Then
            BPTabelleInitialisiert.Remove("ADRESSEN")
            BPTabelleInitialisiert.Remove("ADRESSEN_INIT")
        End If
        If BPTabelleInitialisiert.Contains("ADRESSEN") Then
            ' nichts tun
        Else
            Try
                BPAdressen = BPapp.DataSetInfos("Adressen").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Adressen zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPAdressen_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("ADRESSEN")
            BPAdressen.First()
        End If

        ' The _INIT key is separate from the table key. A call with MitInit False opens the table,
        ' and a later call with True still resolves the fields once.
        If MitInit And Not BPTabelleInitialisiert.Contains("ADRESSEN_INIT") Then
            BPKonstAdressen_init()
            BPTabelleInitialisiert.Add("ADRESSEN_INIT")
        End If
        Return True
    End Function
End Module
