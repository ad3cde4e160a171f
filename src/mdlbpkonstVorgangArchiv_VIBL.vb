Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Takes the VIBL sub-table from the VorgangArchiv dataset and caches its KuBez and Text fields.
''' The parent is opened on the first call if it is not already open.
''' </summary>
Module mdlbpkonstVorgangArchiv_VIBL

    ' Konstante: BPVorgangArchiv_VIBL_Initialisieren()
    Public BPVorgangArchiv_VIBL As AutoDataSet

    ' Konstante: BPKonstVorgangArchiv_VIBL_init()
    Public BPVorgangArchiv_VIBL_KUBEZ As AutoField = Nothing
    Public BPVorgangArchiv_VIBL_Text As AutoField = Nothing


    ' Konstante: BPKonstVorgangArchiv_VIBL_init
    '***********************************************************************************************************************
    Public Sub BPKonstVorgangArchiv_VIBL_init()

        ' A missing field leaves only its own variable unset.
        On Error Resume Next

        BPVorgangArchiv_VIBL_KUBEZ = BPVorgangArchiv_VIBL.Fields("KuBez")
        BPVorgangArchiv_VIBL_Text = BPVorgangArchiv_VIBL.Fields("Text")

    End Sub

    ' Konstante: BPVorgangArchiv_VIBL_Initialisieren
    '***********************************************************************************************************************
    Public Function BPVorgangArchiv_VIBL_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        If BPTabelleInitialisiert.Contains("VORGANGARCHIV_VIBL") Then
            ' nichts tun
        Else
            ' False opens the parent without resolving its fourteen field variables. A parent
            ' failure has already been reported by the parent, so this method only returns False.
            If Not BPVorgangArchiv_Initialisieren(False) Then Return False
            Try
                ' The sub-table is read from BPVorgangarchiv, the same variable the parent module
                ' fills.
                BPVorgangArchiv_VIBL = BPVorgangarchiv.NestedDataSets("VIBL")
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle VorgangArchiv.VIBL zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPVorgangArchiv_VIBL_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("VORGANGARCHIV_VIBL")
            BPVorgangArchiv_VIBL.First()
        End If

        ' The field variables are set on the first call with MitInit True and are kept from then
        ' on.
        If MitInit And Not BPTabelleInitialisiert.Contains("VORGANGARCHIV_VIBL_INIT") Then
            BPKonstVorgangArchiv_VIBL_init()
            BPTabelleInitialisiert.Add("VORGANGARCHIV_VIBL_INIT")
        End If
        Return True
    End Function
End Module
