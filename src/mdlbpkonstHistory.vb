Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the History dataset once and caches six of its fields, including Dat, AdrNr, ArtNr and
''' BelegNr. With MitInit False the dataset is opened but the variables stay Nothing until a later
''' call with True.
''' </summary>
Module mdlbpkonstHistory

    ' Konstante: BPHistory_initialisieren()
    Public BPHistory As AutoDataSet

    ' Konstante: BPKonstHistory_init()
    Public BPHistory_Dat As AutoField = Nothing
    Public BPHistory_AdrNr As AutoField = Nothing
    Public BPHistory_ArtNr As AutoField = Nothing
    Public BPHistory_Belegnr As AutoField = Nothing
    Public BPHistory_BuchMge As AutoField = Nothing
    Public BPHistory_GPreisNT As AutoField = Nothing


    ' Konstante: BPKonstHistory_init
    '***********************************************************************************************************************
    Public Sub BPKonstHistory_init()

        ' Each lookup stands alone. A misspelled or missing field leaves only its own variable
        ' unset.
        On Error Resume Next

        BPHistory_Dat = BPHistory.Fields("Dat")
        BPHistory_AdrNr = BPHistory.Fields("AdrNr")
        BPHistory_ArtNr = BPHistory.Fields("ArtNr")
        BPHistory_Belegnr = BPHistory.Fields("BelegNr")
        BPHistory_BuchMge = BPHistory.Fields("BuchMge")
        BPHistory_GPreisNT = BPHistory.Fields("GPreisNT")

    End Sub

    ' Konstante: BPHistory_initialisieren
    '***********************************************************************************************************************
    Public Function BPHistory_initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' There is no re-open option, so records added to the table later are read only through
        ' the dataset created on the first successful call.
        If BPTabelleInitialisiert.Contains("HISTORY") Then
            ' nichts tun
        Else
            Try
                BPHistory = BPapp.DataSetInfos("History").CreateDataSet
            Catch ex As Exception
                ' Meldung is not local, so after a False return it still holds this text,
                ' including the exception message.
                Meldung = "Fehler beim Versuch die Tabelle History zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPHistory_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            ' The table key is set only after creation succeeded, so a failed attempt is retried
            ' on the next call.
            BPTabelleInitialisiert.Add("HISTORY")
            BPHistory.First()
        End If

        ' Because And does not short-circuit, the Contains check runs even when MitInit is False;
        ' that has no effect on the result.
        If MitInit And Not BPTabelleInitialisiert.Contains("HISTORY_INIT") Then
            BPKonstHistory_init()
            BPTabelleInitialisiert.Add("HISTORY_INIT")
        End If
        Return True
    End Function
End Module
