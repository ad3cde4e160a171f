Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the VorgangPositionArchiv dataset and caches its BelegNr and ArtSLiPosKz fields. Callers
''' run BPVorgangpositionArchiv_Initialisieren before they read the dataset or these variables.
''' </summary>
Module mdlbpkonstVorgangpositionArchiv

    ' Konstante: BPVorgangpositionArchiv_Initialisieren()
    Public BPVorgangpositionArchiv As AutoDataSet

    ' Konstante: BPKonstVorgangpositionArchiv_init()
    Public BPVorgangpositionArchiv_Belegnr As AutoField = Nothing
    Public BPVorgangpositionArchiv_ArtSLiPosKz As AutoField = Nothing


    ' Konstante: BPKonstVorgangpositionArchiv_init
    '***********************************************************************************************************************
    Public Sub BPKonstVorgangpositionArchiv_init()

        ' A missing field leaves its variable at Nothing or its earlier value, and the second
        ' lookup still runs.
        On Error Resume Next

        BPVorgangpositionArchiv_Belegnr = BPVorgangpositionArchiv.Fields("BelegNr")
        BPVorgangpositionArchiv_ArtSLiPosKz = BPVorgangpositionArchiv.Fields("ArtSLiPosKz")

    End Sub

    ' Konstante: BPVorgangpositionArchiv_Initialisieren
    '***********************************************************************************************************************
    Public Function BPVorgangpositionArchiv_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' Once VORGANGPOSITIONARCHIV is set, every later call skips creation, because there is no
        ' re-open option.
        If BPTabelleInitialisiert.Contains("VORGANGPOSITIONARCHIV") Then
            ' nichts tun
        Else
            Try
                ' The dataset is looked up by the name "VorgangPositionArchiv", while the key uses
                ' upper case. The key is only a marker in BPTabelleInitialisiert.
                BPVorgangpositionArchiv = BPapp.DataSetInfos("VorgangPositionArchiv").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle VorgangPositionArchiv zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPVorgangpositionArchiv_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            ' The key is set only after a successful create, so failures can be retried. First
            ' then puts the new dataset on its first record.
            BPTabelleInitialisiert.Add("VORGANGPOSITIONARCHIV")
            BPVorgangpositionArchiv.First()
        End If

        ' Both field variables are resolved on the first call with MitInit True and are never
        ' refreshed.
        If MitInit And Not BPTabelleInitialisiert.Contains("VORGANGPOSITIONARCHIV_INIT") Then
            BPKonstVorgangpositionArchiv_init()
            BPTabelleInitialisiert.Add("VORGANGPOSITIONARCHIV_INIT")
        End If
        Return True
    End Function
End Module
