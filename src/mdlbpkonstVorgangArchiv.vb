Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the VorgangArchiv dataset and caches fourteen of its fields: type, date, document number,
''' UStId, and three name lines plus country and country code for each of the Re and Li groups. The
''' VIBL sub-table module opens this dataset without resolving these fields.
''' </summary>
Module mdlbpkonstVorgangArchiv

    ' Konstante: BPVorgangArchiv_Initialisieren()
    Public BPVorgangarchiv As AutoDataSet

    ' Konstante: BPKonstVorgangArchiv_init()
    Public BPVorgangarchiv_Art As AutoField = Nothing
    Public BPVorgangarchiv_Dat As AutoField = Nothing
    Public BPVorgangarchiv_Belegnr As AutoField = Nothing
    Public BPVorgangArchiv_UStId As AutoField = Nothing
    Public BPVorgangarchiv_ReNa1 As AutoField = Nothing
    Public BPVorgangarchiv_ReNa2 As AutoField = Nothing
    Public BPVorgangarchiv_ReNa3 As AutoField = Nothing
    Public BPVorgangarchiv_LiNa1 As AutoField = Nothing
    Public BPVorgangarchiv_LiNa2 As AutoField = Nothing
    Public BPVorgangarchiv_LiNa3 As AutoField = Nothing
    Public BPVorgangarchiv_ReLand As AutoField = Nothing
    Public BPVorgangarchiv_LiLand As AutoField = Nothing
    Public BPVorgangarchiv_ReLandKennz As AutoField = Nothing
    Public BPVorgangarchiv_LiLandKennz As AutoField = Nothing


    ' Konstante: BPKonstVorgangArchiv_init
    '***********************************************************************************************************************
    Public Sub BPKonstVorgangArchiv_init()

        ' With fourteen lookups, a field the dataset lacks leaves only that variable unset. The
        ' remaining lookups still run.
        On Error Resume Next

        BPVorgangarchiv_Art = BPVorgangarchiv.Fields("Art")
        BPVorgangarchiv_Dat = BPVorgangarchiv.Fields("Dat")
        BPVorgangarchiv_Belegnr = BPVorgangarchiv.Fields("BelegNr")
        BPVorgangArchiv_UStId = BPVorgangarchiv.Fields("UStId")
        BPVorgangarchiv_ReNa1 = BPVorgangarchiv.Fields("ReNa1")
        BPVorgangarchiv_ReNa2 = BPVorgangarchiv.Fields("ReNa2")
        BPVorgangarchiv_ReNa3 = BPVorgangarchiv.Fields("ReNa3")
        BPVorgangarchiv_LiNa1 = BPVorgangarchiv.Fields("LiNa1")
        BPVorgangarchiv_LiNa2 = BPVorgangarchiv.Fields("LiNa2")
        BPVorgangarchiv_LiNa3 = BPVorgangarchiv.Fields("LiNa3")
        BPVorgangarchiv_ReLand = BPVorgangarchiv.Fields("ReLand")
        BPVorgangarchiv_LiLand = BPVorgangarchiv.Fields("LiLand")
        BPVorgangarchiv_ReLandKennz = BPVorgangarchiv.Fields("ReLandKennz")
        BPVorgangarchiv_LiLandKennz = BPVorgangarchiv.Fields("LiLandKennz")

    End Sub

    ' Konstante: BPVorgangArchiv_Initialisieren
    '***********************************************************************************************************************
    Public Function BPVorgangArchiv_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' There is no re-open option, so once VORGANGARCHIV is set, later calls keep the first
        ' dataset.
        If BPTabelleInitialisiert.Contains("VORGANGARCHIV") Then
            ' nichts tun
        Else
            Try
                BPVorgangarchiv = BPapp.DataSetInfos("VorgangArchiv").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle VorgangArchiv zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPVorgangArchiv_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            ' The key is recorded only after a successful create, so a failed call can be retried.
            ' First then puts the dataset on its first record.
            BPTabelleInitialisiert.Add("VORGANGARCHIV")
            BPVorgangarchiv.First()
        End If

        ' BPVorgangArchiv_VIBL_Initialisieren passes False here, which leaves VORGANGARCHIV_INIT
        ' unset. The first caller that passes True still resolves all fourteen fields.
        If MitInit And Not BPTabelleInitialisiert.Contains("VORGANGARCHIV_INIT") Then
            BPKonstVorgangArchiv_init()
            BPTabelleInitialisiert.Add("VORGANGARCHIV_INIT")
        End If
        Return True
    End Function
End Module
