Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the Mandant dataset once. Its STS and VIBL sub-tables are taken from this dataset.
''' </summary>
Module mdlbpkonstMandant

    ' Konstante: BPMandant_Initialisieren()
    Public BPMandant As AutoDataSet

    ' Konstante: BPMandant_Initialisieren
    '***********************************************************************************************************************
    ' Vom Mandanten selbst werden keine Felder gelesen, nur seine Untertabellen (STS, VIBL) - MitInit bleibt ohne Wirkung.
    Public Function BPMandant_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' No _INIT key exists for this table, so repeated calls only check MANDANT. A failed open
        ' returns False and leaves the key unset for a retry.
        If BPTabelleInitialisiert.Contains("MANDANT") Then
            ' nichts tun
        Else
            Try
                BPMandant = BPapp.DataSetInfos("Mandant").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Mandant zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPMandant_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("MANDANT")
            BPMandant.First()
        End If

        Return True
    End Function
End Module
