Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Takes the STS sub-table from the Mandant dataset and caches its Bez and KredDebKz fields.
''' BPMandant_Initialisieren is called first.
''' </summary>
Module mdlbpkonstMandant_STS

    ' Konstante: BPMandant_STS_Initialisieren()
    Public BPMandant_Sts As AutoDataSet

    ' Konstante: BPKonstMandant_STS_init()
    Public BPMandant_STS_Bez As AutoField = Nothing
    Public BPMandant_Sts_KredDebKz As AutoField = Nothing


    ' Konstante: BPKonstMandant_STS_init
    '***********************************************************************************************************************
    Public Sub BPKonstMandant_STS_init()

        ' A missing field leaves its variable at Nothing or its earlier value, and the sub still
        ' looks up the other field.
        On Error Resume Next

        BPMandant_STS_Bez = BPMandant_Sts.Fields("Bez")
        BPMandant_Sts_KredDebKz = BPMandant_Sts.Fields("KredDebKz")

    End Sub

    ' Konstante: BPMandant_STS_Initialisieren
    '***********************************************************************************************************************
    Public Function BPMandant_STS_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        If BPTabelleInitialisiert.Contains("MANDANT_STS") Then
            ' nichts tun
        Else
            ' The parent has to be open before NestedDataSets is read. If it fails, the parent has
            ' already shown its own message, so this method only returns False.
            If Not BPMandant_Initialisieren(False) Then Return False
            Try
                ' BPMandant is not re-created here, so the sub-table always comes from the same
                ' parent dataset object.
                BPMandant_Sts = BPMandant.NestedDataSets("STS")
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Mandant.STS zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPMandant_STS_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("MANDANT_STS")
            BPMandant_Sts.First()
        End If

        ' The field variables are resolved on the first call with MitInit True and kept from then
        ' on, as there is no re-open path.
        If MitInit And Not BPTabelleInitialisiert.Contains("MANDANT_STS_INIT") Then
            BPKonstMandant_STS_init()
            BPTabelleInitialisiert.Add("MANDANT_STS_INIT")
        End If
        Return True
    End Function
End Module
