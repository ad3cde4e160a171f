Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the Vorgangarten dataset once and caches its Nr and Bez fields in module-wide variables.
''' The two keys in BPTabelleInitialisiert record the open table and the resolved fields.
''' </summary>
Module mdlbpkonstVorgangarten

    ' Konstante: BPVorgangarten_Initialisieren()
    Public BPVorgangarten As AutoDataSet

    ' Konstante: BPKonstVorgangarten_init()
    Public BPVorgangarten_Nr As AutoField = Nothing
    Public BPVorgangarten_Bez As AutoField = Nothing


    ' Konstante: BPKonstVorgangarten_init
    '***********************************************************************************************************************
    Public Sub BPKonstVorgangarten_init()

        ' If one of the two names is not found, its variable stays Nothing and the other is still
        ' resolved.
        On Error Resume Next

        BPVorgangarten_Nr = BPVorgangarten.Fields("Nr")
        BPVorgangarten_Bez = BPVorgangarten.Fields("Bez")

    End Sub

    ' Konstante: BPVorgangarten_Initialisieren
    '***********************************************************************************************************************
    Public Function BPVorgangarten_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' There is no re-open option, so this dataset is created at most once after a successful
        ' call.
        If BPTabelleInitialisiert.Contains("VORGANGARTEN") Then
            ' nichts tun
        Else
            Try
                BPVorgangarten = BPapp.DataSetInfos("Vorgangarten").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Vorgangarten zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPVorgangarten_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            ' The key is added only after CreateDataSet returned, so a failed attempt leaves no
            ' trace and the next call tries again.
            BPTabelleInitialisiert.Add("VORGANGARTEN")
            BPVorgangarten.First()
        End If

        ' A call with MitInit False opens the table only. The next call with True resolves the
        ' fields.
        If MitInit And Not BPTabelleInitialisiert.Contains("VORGANGARTEN_INIT") Then
            BPKonstVorgangarten_init()
            BPTabelleInitialisiert.Add("VORGANGARTEN_INIT")
        End If
        Return True
    End Function
End Module
