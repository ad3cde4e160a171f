Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Takes the VIBL sub-table from the Mandant dataset and caches its KuBez and Bez fields.
''' BPMandant_Initialisieren runs first on the first call.
''' </summary>
Module mdlbpkonstMandant_VIBL

    ' Konstante: BPMandant_VIBL_Initialisieren()
    Public BPMandant_VIBl As AutoDataSet

    ' Konstante: BPKonstMandant_VIBL_init()
    Public BPMandant_VIBL_KUBEZ As AutoField = Nothing
    Public BPMandant_VIBl_Bez As AutoField = Nothing


    ' Konstante: BPKonstMandant_VIBL_init
    '***********************************************************************************************************************
    Public Sub BPKonstMandant_VIBL_init()

        ' A missing field leaves its variable as it was, and the other lookup still runs.
        On Error Resume Next

        BPMandant_VIBL_KUBEZ = BPMandant_VIBl.Fields("KuBez")
        BPMandant_VIBl_Bez = BPMandant_VIBl.Fields("Bez")

    End Sub

    ' Konstante: BPMandant_VIBL_Initialisieren
    '***********************************************************************************************************************
    Public Function BPMandant_VIBL_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        If BPTabelleInitialisiert.Contains("MANDANT_VIBL") Then
            ' nichts tun
        Else
            ' Opening the parent is needed before its sub-table can be read. A parent failure ends
            ' here with False, because the parent has already shown its own message.
            If Not BPMandant_Initialisieren(False) Then Return False
            Try
                ' A failure here leaves MANDANT_VIBL unset but keeps MANDANT, so a retry only
                ' repeats the sub-table step.
                BPMandant_VIBl = BPMandant.NestedDataSets("VIBL")
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Mandant.VIBL zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPMandant_VIBL_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("MANDANT_VIBL")
            BPMandant_VIBl.First()
        End If

        ' With MitInit False the sub-table is opened, and the fields are resolved by the first
        ' later call with True.
        If MitInit And Not BPTabelleInitialisiert.Contains("MANDANT_VIBL_INIT") Then
            BPKonstMandant_VIBL_init()
            BPTabelleInitialisiert.Add("MANDANT_VIBL_INIT")
        End If
        Return True
    End Function
End Module
