Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the GlobalData dataset once. Its Lae sub-table is taken from this dataset.
''' </summary>
Module mdlbpkonstGlobalData

    ' Konstante: BPGlobalData_Initialisieren()
    Public BPGlobalData As AutoDataSet

    ' Konstante: BPGlobalData_Initialisieren
    '***********************************************************************************************************************
    Public Function BPGlobalData_Initialisieren() As Boolean
        ' Only the table key is kept and no field variables are resolved. A failed CreateDataSet
        ' returns False without adding the key, so the next call retries.
        If BPTabelleInitialisiert.Contains("GLOBALDATA") Then
            ' nichts tun
        Else
            Try
                BPGlobalData = BPapp.DataSetInfos("GlobalData").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle GlobalData zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPGlobalData_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("GLOBALDATA")
            BPGlobalData.First()
        End If

        Return True
    End Function
End Module
