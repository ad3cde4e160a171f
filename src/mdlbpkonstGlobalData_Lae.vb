Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Reaches the Lae sub-table through the GlobalData dataset rather than through BPapp and caches
''' three of its fields. Opening the parent is part of the first call.
''' </summary>
Module mdlbpkonstGlobalData_Lae

    ' Konstante: BPGlobalData_Lae_Initialisieren()
    Public BPGlobalData_Lae As AutoDataSet

    ' Konstante: BPKonstGlobalData_Lae_init()
    Public BPGlobalData_Lae_LandNr As AutoField = Nothing
    Public BPGlobalData_Lae_LandISOKennz As AutoField = Nothing
    Public BPGlobalData_Lae_EUkz As AutoField = Nothing


    ' Konstante: BPKonstGlobalData_Lae_init
    '***********************************************************************************************************************
    Public Sub BPKonstGlobalData_Lae_init()

        ' A field that Lae does not offer leaves its variable unchanged, and the rest are still
        ' looked up.
        On Error Resume Next

        BPGlobalData_Lae_LandNr = BPGlobalData_Lae.Fields("LandNr")
        BPGlobalData_Lae_LandISOKennz = BPGlobalData_Lae.Fields("LandISOKennz")
        BPGlobalData_Lae_EUkz = BPGlobalData_Lae.Fields("EUkz")

    End Sub

    ' Konstante: BPGlobalData_Lae_Initialisieren
    '***********************************************************************************************************************
    Public Function BPGlobalData_Lae_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' This key is independent of the GLOBALDATA key. Once it is set, the parent is not checked
        ' again on later calls.
        If BPTabelleInitialisiert.Contains("GLOBALDATA_LAE") Then
            ' nichts tun
        Else
            ' The parent must exist before NestedDataSets can be read. If it fails, the parent has
            ' already logged and shown its own message, so this method only returns False.
            If Not BPGlobalData_Initialisieren() Then Return False
            Try
                ' The sub-table comes from the parent object. A failure here is reported under the
                ' name GlobalData.Lae, and GLOBALDATA_LAE stays unset.
                BPGlobalData_Lae = BPGlobalData.NestedDataSets("Lae")
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle GlobalData.Lae zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPGlobalData_Lae_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("GLOBALDATA_LAE")
            BPGlobalData_Lae.First()
        End If

        ' The field variables are resolved only on the first call with MitInit True and are never
        ' refreshed afterwards.
        If MitInit And Not BPTabelleInitialisiert.Contains("GLOBALDATA_LAE_INIT") Then
            BPKonstGlobalData_Lae_init()
            BPTabelleInitialisiert.Add("GLOBALDATA_LAE_INIT")
        End If
        Return True
    End Function
End Module
