Option Explicit On
Option Strict On
Imports BpNT
''' <summary>
''' Opens the Artikel dataset, caches four of its fields and fills BPSelFeldArtikel with every field
''' whose name is "SEL" followed by a number. The map is keyed by that number.
''' </summary>
Module mdlbpkonstArtikel

    ' Konstante: BPArtikel_Initialisieren()
    Public BPArtikel As AutoDataSet

    ' Konstante: BPKonstArtikel_init()
    Public BPARTIKEL_ARTNR As AutoField = Nothing
    Public BPARTIKEL_ARTIKELART As AutoField = Nothing
    Public BPARTIKEL_GEW As AutoField = Nothing
    Public BPARTIKEL_VARIANTENKZ As AutoField = Nothing


    ' Konstante: BPKonstArtikel_init
    '***********************************************************************************************************************
    Public Sub BPKonstArtikel_init()

        On Error Resume Next

        BPARTIKEL_ARTNR = BPArtikel.Fields("ArtNr")
        BPARTIKEL_ARTIKELART = BPArtikel.Fields("ArtikelArt")
        BPARTIKEL_GEW = BPArtikel.Fields("Gew")
        BPARTIKEL_VARIANTENKZ = BPArtikel.Fields("VariantenKz")

        ' Selektionsfelder (SEL1, SEL2 ...) mit Bezeichnung und Typ für die Optionen.
        BPSelFeldArtikel.Clear()
        ' Every field of the dataset is examined, so the map follows the fields the dataset
        ' actually offers. The map is cleared just before the loop, so it holds only this
        ' dataset's fields.
        For Each Feld As AutoField In BPArtikel.Fields
            ' The prefix test ignores case, and Mid takes the name from its fourth character on.
            ' "Sel12" gives "12" and is stored under 12. "Sel" gives an empty string, and "Selekt"
            ' gives "ekt"; neither is numeric, so both are skipped.
            If Feld.Name.ToUpper.StartsWith("SEL") AndAlso IsNumeric(Mid(Feld.Name, 4)) Then
                BPSelFeld.SelNumber = CInt(Mid(Feld.Name, 4))
                BPSelFeld.Fieldinfo = Feld.Info
                BPSelFeld.Fieldtype = Feld.FieldType
                ' BPSelFeld is refilled for each match before it is added. If Add rejects a number
                ' already present, for example "Sel1" and "Sel01" both giving 1, On Error Resume
                ' Next carries on with the next field.
                BPSelFeldArtikel.Add(BPSelFeld.SelNumber, BPSelFeld)
            End If
        Next

    End Sub

    ' Konstante: BPArtikel_Initialisieren
    '***********************************************************************************************************************
    Public Function BPArtikel_Initialisieren(Optional ByVal MitInit As Boolean = True) As Boolean
        ' There is no re-open option here, so once the table key is set, BPArtikel stays the
        ' dataset created first.
        If BPTabelleInitialisiert.Contains("ARTIKEL") Then
            ' nichts tun
        Else
            Try
                BPArtikel = BPapp.DataSetInfos("Artikel").CreateDataSet
            Catch ex As Exception
                Meldung = "Fehler beim Versuch die Tabelle Artikel zu initialisieren." & vbNewLine
                Meldung += ex.Message
                Protokoll.WriteEntry("BPArtikel_Initialisieren: " & Meldung, ProtokollEbene.Oberste)
                MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & Sahne.mdlBPNext.BPProgrammversion)
                Return False
            End Try
            BPTabelleInitialisiert.Add("ARTIKEL")
            BPArtikel.First()
        End If

        If MitInit And Not BPTabelleInitialisiert.Contains("ARTIKEL_INIT") Then
            BPKonstArtikel_init()
            BPTabelleInitialisiert.Add("ARTIKEL_INIT")
        End If
        Return True
    End Function
End Module
