' Creates the shared Bestelleingang dataset once and binds its ArtNr field, recording each
' finished step in BPTabelleInitialisiert so that repeat calls skip it.
' BPBestelleingang_Initialisieren creates the dataset before calling BPKonstBestelleingang_init,
' which reads a field from that dataset.
Option Explicit On
Option Strict On
Imports BpNT
Module mdlbpkonstBestelleingang

    ' Konstante: BPBestelleingang_Initialisieren()
    Public BPBestelleingang As AutoDataSet

    ' Konstante: BPKonstBestelleingang_init()
    Public BPBestelleingang_ArtNr As AutoField = Nothing


    ' Konstante: BPKonstBestelleingang_init
    '***********************************************************************************************************************
    Public Sub BPKonstBestelleingang_init()

        ' Errors are ignored here, so a failing field lookup leaves the reference unassigned
        ' instead of raising.
        On Error Resume Next

        BPBestelleingang_ArtNr = BPBestelleingang.Fields("ArtNr")

    End Sub

    ' Konstante: BPBestelleingang_Initialisieren
    '***********************************************************************************************************************
    Public Function BPBestelleingang_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        If BPTabelleInitialisiert.Contains("BESTELLEINGANG") Then
            ' nichts tun
        Else
            Try
                BPBestelleingang = BPapp.DataSetInfos("Bestelleingang").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Bestelleingang zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPBestelleingang_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                ' The marker is not yet added on failure, so the next call tries creation again.
                Return False
            End Try
            BPTabelleInitialisiert.Add("BESTELLEINGANG")
            BPBestelleingang.First()
        End If

        ' Field binding has its own marker, so a call with MitInit False still lets a later call
        ' with True bind the field, exactly once.
        If MitInit And Not BPTabelleInitialisiert.Contains("BESTELLEINGANG_INIT") Then
            BPKonstBestelleingang_init()
            BPTabelleInitialisiert.Add("BESTELLEINGANG_INIT")
        End If
        Return True
    End Function
End Module
