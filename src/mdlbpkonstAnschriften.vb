Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the Anschriften dataset on demand and caches six of its fields, with AdrNr and AnsNr among
''' them. Two keys in BPTabelleInitialisiert record how far setup has gone: one for the open table
''' and one for the resolved fields.
''' </summary>
Module mdlbpkonstAnschriften

    ' Konstante: BPAnschriften_Initialisieren()
    Public BPAnschriften As AutoDataSet

    ' Konstante: BPKonstAnschriften_init()
    Public BPAnschriften_AdrNr As AutoField = Nothing
    Public BPAnschriften_AnsNr As AutoField = Nothing
    Public BPAnschriften_Land As AutoField = Nothing
    Public BPAnschriften_Na1 As AutoField = Nothing
    Public BPAnschriften_Na2 As AutoField = Nothing
    Public BPAnschriften_Na3 As AutoField = Nothing


    ' Konstante: BPKonstAnschriften_init
    '***********************************************************************************************************************
    Public Sub BPKonstAnschriften_init()

        ' A missing field name does not stop the sub. Its variable simply stays as it was (Nothing
        ' if never set), and the next lookup runs.
        On Error Resume Next

        BPAnschriften_AdrNr = BPAnschriften.Fields("AdrNr")
        BPAnschriften_AnsNr = BPAnschriften.Fields("AnsNr")
        BPAnschriften_Land = BPAnschriften.Fields("Land")
        BPAnschriften_Na1 = BPAnschriften.Fields("Na1")
        BPAnschriften_Na2 = BPAnschriften.Fields("Na2")
        BPAnschriften_Na3 = BPAnschriften.Fields("Na3")

    End Sub

    ' Konstante: BPAnschriften_Initialisieren
    '***********************************************************************************************************************
    ' NeuOeffnen: eine schon geöffnete Tabelle wird neu geöffnet, damit inzwischen im büro+ erfasste Datensätze gelesen werden.
    Public Function BPAnschriften_Initialisieren(Optional ByVal MitInit As Boolean = True, Optional ByVal NeuOeffnen As Boolean = False) As Boolean
        ' For a re-open, the _INIT key has to go as well. Otherwise the field variables would
        ' still refer to the old dataset while BPAnschriften points to the new one.
        If NeuOeffnen Then
            BPTabelleInitialisiert.Remove("ANSCHRIFTEN")
            BPTabelleInitialisiert.Remove("ANSCHRIFTEN_INIT")
        End If
        If BPTabelleInitialisiert.Contains("ANSCHRIFTEN") Then
            ' nichts tun
        Else
            Try
                BPAnschriften = BPapp.DataSetInfos("Anschriften").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Anschriften zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPAnschriften_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            ' The key is added only after CreateDataSet succeeded; after a failure it stays
            ' absent, so the next call tries again. First then places the new dataset on its first
            ' record.
            BPTabelleInitialisiert.Add("ANSCHRIFTEN")
            BPAnschriften.First()
        End If

        ' Each later call finds both keys present and returns True without touching the dataset or
        ' its fields.
        If MitInit And Not BPTabelleInitialisiert.Contains("ANSCHRIFTEN_INIT") Then
            BPKonstAnschriften_init()
            BPTabelleInitialisiert.Add("ANSCHRIFTEN_INIT")
        End If
        Return True
    End Function
End Module
