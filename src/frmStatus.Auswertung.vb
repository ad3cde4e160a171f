Imports System.ComponentModel
Imports FirebirdSql.Data.FirebirdClient
Imports BpNT

Partial Public Class frmStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Auswertung durchführen
    ''' </summary>
    Private Sub BGWAuswertung_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWAuswertung.DoWork
        ' Runs on the BackgroundWorker thread. The export pass checks each enabled Vorgangart on
        ' each day of the period. The import pass then checks the history records of each day.
        ' Rows go into Vorgang, Meldung and artikelfehler. When only one direction is wanted, the
        ' other direction's rows are deleted at the end.
        Dim besondereMasseinheit As String
        ' GewichtIn, ArtGewStehtIn and besondereMasseinheit are read once from BPPARAMETER below.
        ' Both passes use them to compute the weight and the quantity, so a change to their rules
        ' has to be made in both passes.
        Dim GewichtIn As String
        Dim ArtGewStehtIn As String
        Dim LocFehlerEintrag As String
        ' Read from EXPORTNURMITUSTDID and tested only in the export pass. Import positions are
        ' taken whether or not the supplier has an UStId.
        Dim NurMitUstdID As Boolean

        'Fehler Kennzeichen bei der Artikelauswertung!
        Dim YNFehlerWarennum, IMFehlerUsprReg, IMFehlerUsprLand, GW_IsError As Boolean

        ' EigenMasse first holds the unit weight read from the article. It is then multiplied by
        ' the position quantity, converted to kilograms according to GewichtIn and rounded. The
        ' rounded value goes into the Meldung row.
        Dim EigenMasse As Double
        Dim Positionsmenge As Double
        Dim Rechnungswert As Double
        Dim MasseinheitWert As Double

        Dim szUrsprungsregion As String
        Dim szUrsprungsland As String
        Dim szV_Ursprungsregion As String

        ' One BGWProgress value is reused for every ReportProgress call. Meldung is set only for
        ' the MELDUNG reports, so the FORTSCHRITTSANZEIGE reports still carry the last message
        ' text.
        Dim WorkerHelper As BGWProgress

        Dim InfobBez As String
        Dim MeldeverfahrenExport As String
        ' A new FbCommand is built for each insert and disposed on both the success path and the
        ' failure path of that insert, before any jump to a label.
        Dim insertCommand As FbCommand

        Dim worker As BackgroundWorker
        ' The sender is the worker that raised DoWork. Progress reports and the cancellation
        ' checks go through it, and ReportProgress needs WorkerReportsProgress set on that worker.
        worker = CType(sender, BackgroundWorker)

        ' These settings hold the codes written by the options form, such as SEL12. They are used
        ' as field names with BPArtikel.Fields.Item to read the tariff number, the origin country
        ' and the origin region.
        Dim ArtSelStatWarNr As String
        Dim ArtSelULand As String
        Dim ArtSelURegion As String

        Dim artNr As String
        Dim Auswertjahr As String

        ' j walks the four Vorgangart slots 1 to 4. Each enabled slot gets a full pass over every
        ' day of the period.
        Dim j As Integer
        Dim jahr As Integer

        ' This counter is shared by the export slots and the import pass and drives the overall
        ' percentage against iMaxDatensaetze.
        Dim iAnzahlVorgaenge As Integer
        Dim iPosNum As Integer
        ' Separate demo counters, so that without a licence the export and the import can each
        ' insert up to 10 Meldung rows.
        Dim iPosNumImport As Integer

        Dim Vorgangart As Integer
        Dim iGeschaeftsart As Integer
        Dim auswtag As Integer

        ' The day being checked. It is always ersteTagVergangenerMonat plus auswtag, so auswtag 1
        ' is the first day of the period.
        Dim Pruefdatum As Date
        ' After the Select Case below and the DateAdd of minus one day, this holds the last day
        ' before the period, not the first day of the month.
        Dim ersteTagVergangenerMonat As Date

        Dim Auswertmonat As String
        ' Used only in the import pass, as a prefix filter on the document number.
        Dim Vorgangfilter As String

        Dim iMaxDatensaetze As Integer

        Dim sKUBezeich As String

        Dim vVorgang As String
        Dim SQLBefehl As String
        Dim SQLStrToID As String

        Dim LIEMPFAENGER As String
        Dim REEMPFAENGER As String

        ' Receives the ID from the Stammdaten lookup of the tariff number. 0 means that no
        ' Stammdaten row has this number.
        Dim StammdatenID As Long

        Dim Ziffern As String
        Dim Zeichenposition As Integer

        ' Land is the country number that is checked, and Landkennzeichen is the document's own
        ' country code. KdKz is the ISO code that is sent as versendungsland in export rows.
        Dim Land As Integer
        Dim Landkennzeichen As String
        Dim KdKz As String
        Dim warennr As String

        ' Currency factors of the current document. Both start at 1, so a document without
        ' currency data keeps its prices unchanged.
        Dim FrWFak As Double
        Dim BaWFak As Double

        WorkerHelper = New BGWProgress

        'Variablen initialisieren
        MeldeverfahrenExport = mdlFBDatenbank.FBGetDataSQLString("MeldeverfahrenExport", "BPPARAMETER", 0L, Nothing)

        InfobBez = mdlFBDatenbank.FBGetDataSQLString("INFOBLATTBEZEICHNUNG", "BPPARAMETER", 0L, Nothing)
        ' An empty setting falls back to LAND and logs an error. The info sheet name matters for
        ' every export method, because the NICHT exclusion below reads the entry with this name.
        If InfobBez = "" Then
            InfobBez = "LAND"
            mdlAllgemein.Protokoll.WriteErrorEntry("Es wurde keine Infoblattbezeichnung hinterlegt - das bitte in den Optionen noch eintragen - normalerweise: LAND")
        End If
        ' Only the text before " - " is kept. Example: "LAND - text" becomes "LAND".
        If InStr(InfobBez, " - ") > 0 Then
            InfobBez = Trim(Microsoft.VisualBasic.Left(InfobBez, InStr(InfobBez, " - ") - 1))
        End If

        'variablen setzen
        Auswertmonat = mdlFBDatenbank.FBGetDataSQLString("AUSWERTMONAT", "BPPARAMETER", 0L, Nothing)
        ' Auswertjahr is kept as text from BPPARAMETER and only turned into the integer jahr for
        ' the calendar calls.
        Auswertjahr = mdlFBDatenbank.FBGetDataSQLString("AUSWERTJAHR", "BPPARAMETER", 0L, Nothing)
        ' Val returns 0 for empty text or text that does not start with digits. The calendar calls
        ' below need a year in the calendar's valid range.
        jahr = CInt(Val(Auswertjahr))

        ' Placeholder value. The Select Case below always overwrites it, since its Case Else also
        ' sets a date.
        ersteTagVergangenerMonat = Now()

        ' Both counters start at 0. iMaxDatensaetze is set once the length of the period is known.
        iAnzahlVorgaenge = 0
        iMaxDatensaetze = 0

        Pruefdatum = Now()

        'Zurücksetzen der Vorgangart auf 0
        Vorgangart = 0
        ' The Vorgangart and Geschäftsart of the slot are set again for each enabled slot inside
        ' the j loop.
        iGeschaeftsart = 0

        ' Reset per document inside the loop. Initial values only.
        sKUBezeich = ""
        KdKz = ""
        Land = 0
        Landkennzeichen = ""
        Zeichenposition = 0
        SQLBefehl = ""
        SQLStrToID = ""

        ' This initial command is replaced by a new FbCommand before each insert.
        insertCommand = New FbCommand()

        'Am Anfang Stehts egal
        vVorgang = ""

        ' The four error flags and LocFehlerEintrag are reset again for every position. These
        ' assignments only give them a start value.
        YNFehlerWarennum = False
        IMFehlerUsprLand = False
        IMFehlerUsprReg = False
        LocFehlerEintrag = ""
        GW_IsError = False

        artNr = ""

        'für die Angabe der stat. Warennummer
        ArtSelStatWarNr = mdlFBDatenbank.FBGetDataSQLString("ArtSelStatWarNr", "BPPARAMETER", 0L, Nothing)
        warennr = ""

        'für die Angabe des Ursprungsland
        ArtSelULand = mdlFBDatenbank.FBGetDataSQLString("ArtSelULand", "BPPARAMETER", 0L, Nothing)
        szUrsprungsland = ""

        'für die Angabe der Ursprungsregion
        ArtSelURegion = mdlFBDatenbank.FBGetDataSQLString("ArtSelURegion", "BPPARAMETER", 0L, Nothing)
        szUrsprungsregion = ""
        ' auswtag is the loop variable of both day loops and runs from 1 to Anzahl_Tage.
        auswtag = 0

        'wird als Ursprungsregion übergeben
        szV_Ursprungsregion = mdlFBDatenbank.FBGetDataSQLString("I_BUNDESLAND", "BPPARAMETER", 0L, Nothing)
        ' Only the first word is kept. Left includes the blank, and Trim removes it. Example: "AB
        ' name" becomes "AB".
        If InStr(szV_Ursprungsregion, " ") > 0 Then
            szV_Ursprungsregion = Trim(Microsoft.VisualBasic.Left(szV_Ursprungsregion, InStr(szV_Ursprungsregion, " ")))
        End If

        ' The recipient texts are rebuilt for each document before its header row is inserted.
        LIEMPFAENGER = ""
        REEMPFAENGER = ""

        ' Read here but used only in the import pass.
        Vorgangfilter = mdlFBDatenbank.FBGetDataSQLString("VORGANGFILTER", "BPPARAMETER", 0L, Nothing)
        'Gewicht steht in Feld
        ArtGewStehtIn = mdlFBDatenbank.FBGetDataSQLString("ArtGewStehtIn", "BPPARAMETER", 0L, Nothing)
        ' EigenMasse and Positionsmenge are recomputed for each position before use.
        EigenMasse = 0
        Positionsmenge = 0

        'Gewicht in Einheit
        GewichtIn = mdlFBDatenbank.FBGetDataSQLString("ArtGewichtIn", "BPPARAMETER", 0L, Nothing).ToUpper

        'Besondere Masseinheit
        besondereMasseinheit = mdlFBDatenbank.FBGetDataSQLString("ArtBesMass", "BPPARAMETER", 0L, Nothing)

        'Nur Übernehmen wenn UstdID gefüllt
        NurMitUstdID = mdlFBDatenbank.FBGetDataSQLBoolean("EXPORTNURMITUSTDID", "BPPARAMETER", 0L, Nothing)

        'Anzahl übernommener Datensätze (Demo-Version)
        iPosNum = 0
        iPosNumImport = 0

        ' Reassigned before each digit check. Any string of the ten digits works for the InStr
        ' test.
        Ziffern = "0123456789"
        StammdatenID = 0
        MasseinheitWert = 0
        FrWFak = 1
        BaWFak = 1
        ' FWFakBWFAk is recomputed per document as BaWFak / FrWFak. Rechnungswert is recomputed
        ' per position.
        Dim FWFakBWFAk As Double = 1
        Rechnungswert = 1

        ' Log entries are written with ProtokollEbene.Oberste throughout. Errors that need
        ' correction go through WriteErrorEntry.
        mdlAllgemein.Protokoll.WriteEntry("Auswertung gestartet." & vbCrLf, ProtokollEbene.Oberste)

        'Bestimmen des ersten Monatstages!
        Select Case Auswertmonat.ToUpper
            ' The month name is compared after ToUpper, so März, MÄRZ and märz all select March.
            ' Anzahl_Tage comes from the current calendar and follows leap years.
            Case "JANUAR"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 1)
                ' CDate parses with the current culture. This string depends on day-first order,
                ' as in German.
                ersteTagVergangenerMonat = CDate("01.01." & jahr)
            ' Example: FEBRUAR with jahr 2024 gives 29 days, and with 2023 it gives 28.
            Case "FEBRUAR"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 2)
                ersteTagVergangenerMonat = CDate("01.02." & jahr)
            Case "MÄRZ"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 3)
                ersteTagVergangenerMonat = CDate("01.03." & jahr)
            Case "APRIL"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 4)
                ersteTagVergangenerMonat = CDate("01.04." & jahr)
            Case "MAI"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 5)
                ersteTagVergangenerMonat = CDate("01.05." & jahr)
            Case "JUNI"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 6)
                ersteTagVergangenerMonat = CDate("01.06." & jahr)
            Case "JULI"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 7)
                ersteTagVergangenerMonat = CDate("01.07." & jahr)
            Case "AUGUST"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 8)
                ersteTagVergangenerMonat = CDate("01.08." & jahr)
            Case "SEPTEMBER"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 9)
                ersteTagVergangenerMonat = CDate("01.09." & jahr)
            Case "OKTOBER"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 10)
                ersteTagVergangenerMonat = CDate("01.10." & jahr)
            Case "NOVEMBER"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 11)
                ersteTagVergangenerMonat = CDate("01.11." & jahr)
            Case "DEZEMBER"
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(jahr, 12)
                ersteTagVergangenerMonat = CDate("01.12." & jahr)
            ' Any value that is not a month name selects the whole year.
            Case Else
                ' For the whole year Anzahl_Tage is 365 or 366. Example: 2024 gives 366 days
                ' starting on 01.01.2024.
                Anzahl_Tage = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInYear(jahr)
                ersteTagVergangenerMonat = CDate("01.01." & jahr)
        End Select

        'Letzter Tag vor dem Auswertungszeitraum
        ersteTagVergangenerMonat = DateAdd(DateInterval.Day, -1, ersteTagVergangenerMonat)

        ' The logged start date is the day before the period. Example: for MÄRZ 2024 it shows
        ' 29.02.2024.
        Meldung = "Startdatum: " & ersteTagVergangenerMonat.ToString & vbCrLf
        ' An export method other than the three names adds no second line. The export loop below
        ' then finds no country, and every document is skipped at the Land = 0 test.
        Select Case MeldeverfahrenExport.ToUpper
            Case "RECHLAND"
                Meldung += "Prüfung von exportierten Waren nach Einträgen beim RECHNUNGSLAND"
            Case "LIEFLAND"
                Meldung += "Prüfung von exportierten Waren nach Einträgen beim LIEFERSCHEINLAND"
            Case "INFOBLATT"
                Meldung += "Prüfung von exportierten Waren nach Einträgen in folgender Infoblatt Bezeichnung: " & InfobBez
        End Select

        ' WriteEntryProcedure is used for the step-by-step trace. WriteEntry and WriteErrorEntry
        ' are used for the summary and for errors.
        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
        ' One pass per Vorgangart slot plus one pass for the import, each with one step per day.
        ' Example: 4 slots and 30 days give 5 * 30 = 150 steps.
        iMaxDatensaetze = (Vorgangmaxanzahl + 1) * Anzahl_Tage

        WorkerHelper.Art = BGWProgressArt.MELDUNG
        WorkerHelper.Meldung = Meldung
        WorkerHelper.Counter = iAnzahlVorgaenge
        WorkerHelper.Rekordanzahl = iMaxDatensaetze
        ' The first report is a MELDUNG with percentage 0. It hands over the start text and the
        ' total step count before any progress step.
        worker.ReportProgress(0, WorkerHelper)

        'Jede Vorgangart muss geprüft werden
        For j = 1 To 4

            ' A slot whose Vorgangcheck flag is False is left through Continue For. It adds no log
            ' entry and no progress step.
            Select Case j
                Case 1
                    If Vorgangcheck1 = False Then
                        Continue For
                    End If
                    ' Each slot supplies its own Vorgangart and Geschäftsart. The Geschäftsart is
                    ' written into every export Meldung row of this slot.
                    Vorgangart = Vorgangart1
                    iGeschaeftsart = GEschaeftsart1
                    Meldung = "***************************" & vbCrLf & "Exportierte Waren: Vorgangart: " & Vorgangart1 & " wird geprüft."
                Case 2
                    If Vorgangcheck2 = False Then
                        Continue For
                    End If
                    Vorgangart = Vorgangart2
                    iGeschaeftsart = GEschaeftsart2
                    Meldung = "***************************" & vbCrLf & "Exportierte Waren: Vorgangart: " & Vorgangart2 & " wird geprüft."
                Case 3
                    If Vorgangcheck3 = False Then
                        Continue For
                    End If
                    Vorgangart = Vorgangart3
                    iGeschaeftsart = GEschaeftsart3
                    Meldung = "***************************" & vbCrLf & "Exportierte Waren: Vorgangart: " & Vorgangart3 & " wird geprüft."
                Case 4
                    If Vorgangcheck4 = False Then
                        Continue For
                    End If
                    Vorgangart = Vorgangart4
                    iGeschaeftsart = GEschaeftsart4
                    Meldung = "***************************" & vbCrLf & "Exportierte Waren: Vorgangart: " & Vorgangart4 & " wird geprüft."
            End Select

            ' The slot header is logged once before its day loop.
            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

            ' Example for MÄRZ 2024: ersteTagVergangenerMonat is 29.02.2024, so auswtag 1 checks
            ' 01.03.2024 and auswtag 31 checks 31.03.2024.
            For auswtag = 1 To Anzahl_Tage

                Pruefdatum = DateAdd(DateInterval.Day, auswtag, ersteTagVergangenerMonat)

                ' The index ArtDat is selected again for each day. SetKey opens the key buffer,
                ' which the two field assignments then fill.
                BPVorgangarchiv.Indices("ArtDat").Select()
                BPVorgangarchiv.SetKey()
                BPVorgangarchiv_Art.AsInteger = Vorgangart
                ' The key date is built as d.m.yyyy without leading zeros, for example 5.3.2024.
                BPVorgangarchiv_Dat.AsString = DateAndTime.Day(Pruefdatum) & "." & Month(Pruefdatum) & "." & Year(Pruefdatum)

                ' Both key fields, Art and date, must match. A day without a document of this kind
                ' goes to the Else branch.
                BPVorgangarchiv.KeyFieldCount = 2
                Meldung = "Prüfdatum: " & Pruefdatum
                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                ' GotoKey positions on the first archive record with this Vorgangart and date. The
                ' loop then reads the following records while both still match.
                If BPVorgangarchiv.GotoKey() Then

                    ' Read forward from the key while the record still has the same Vorgangart and
                    ' the same archive date. The first record that differs ends this day.
                    Do While mdlAllgemein.IntegerNotDBNull(BPVorgangarchiv_Art.Value, 0) = Vorgangart And mdlAllgemein.DateNOTDBNull(BPVorgangarchiv_Dat.Value, #1/1/1900#) = Pruefdatum And Not BPVorgangarchiv.Eof
                        ' The document number is kept in vVorgang. The header row, the position
                        ' lookup and the log entries all use it.
                        vVorgang = mdlAllgemein.StringNOTDBNull(BPVorgangarchiv_Belegnr.Text, "")
                        Meldung = "Vorgang gefunden: " & vVorgang & " - " & mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_ReNa1.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_ReNa2.Text, "")
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                        'Bestimmen des Währungsfaktors
                        FrWFak = 1
                        ' A read that throws, a null value (through the default 0.0) and a stored
                        ' 0 all end as factor 1. A document without currency data is therefore
                        ' taken as already being in the base currency.
                        Try
                            FrWFak = mdlAllgemein.DoubleNOTDBNull(BPVorgangarchiv.Fields.Item("FrWFak").Value, 0.0)
                        Catch ex As Exception
                            FrWFak = 1
                        End Try

                        If FrWFak = 0 Then
                            FrWFak = 1
                        End If
                        ' BaWFak follows the same rule as FrWFak, so both factors are at least
                        ' non-zero before the division.
                        BaWFak = 1
                        Try
                            BaWFak = mdlAllgemein.DoubleNOTDBNull(BPVorgangarchiv.Fields.Item("BaWFak").Value, 0.0)
                        Catch ex As Exception
                            BaWFak = 1
                        End Try
                        If BaWFak = 0 Then
                            BaWFak = 1
                        End If

                        ' Factor from the document currency to the base currency: BaWFak / FrWFak.
                        ' Both were forced to non-zero above, so the division always has a usable
                        ' divisor. Example: Preis 110 with FrWFak 1.1 and BaWFak 1 gives 110 *
                        ' 0.909 = 100.
                        FWFakBWFAk = 1
                        Try
                            FWFakBWFAk = BaWFak / FrWFak
                        Catch ex As Exception
                            FWFakBWFAk = 1
                        End Try

                        ' All info sheet entries of the document are read. When several match the
                        ' name, the last match wins.
                        BPVorgangArchiv_VIBL.First()

                        ' Both are cleared for every document, so an info sheet entry or a country
                        ' code cannot carry over from the previous document.
                        sKUBezeich = ""
                        KdKz = ""
                        ' The loop reads all info sheet entries of the current document from First
                        ' to Eof and logs each comparison.
                        Do While BPVorgangArchiv_VIBL.Eof = False
                            Meldung = "Infoblattbezeichnung: *"
                            Meldung += mdlAllgemein.StringNOTDBNull(BPVorgangArchiv_VIBL_KUBEZ.Text, "").ToUpper
                            Meldung += "* wird gegengeprüft mit der gesuchten Infoblattbezeichnung: *"
                            Meldung += InfobBez.ToUpper
                            mdlAllgemein.Protokoll.WriteEntry(Meldung, ProtokollEbene.Oberste)

                            ' The name is compared case-insensitively. The text "NICHT" checked
                            ' below must match exactly, including case.
                            If BPVorgangArchiv_VIBL_KUBEZ.Text.ToUpper = InfobBez.ToUpper Then
                                sKUBezeich = mdlAllgemein.StringNOTDBNull(BPVorgangArchiv_VIBL_Text.Text, "")
                                mdlAllgemein.Protokoll.WriteEntry("Gefundener Infoblatteintrag: *" & sKUBezeich & "*", ProtokollEbene.Oberste)
                            Else
                                mdlAllgemein.Protokoll.WriteEntry("Gefundene Infoblattbezeichnung passt nicht.", ProtokollEbene.Oberste)
                            End If
                            BPVorgangArchiv_VIBL.Next()
                        Loop

                        ' RECHLAND takes the invoice country and LIEFLAND the delivery-note
                        ' country of the document. Each reads the ISO code through the country
                        ' list keyed by number.
                        Select Case MeldeverfahrenExport.ToUpper
                            Case "RECHLAND"
                                Meldung = "Prüfung von exportierten Waren nach Einträgen beim RECHNUNGSLAND"
                                Land = mdlAllgemein.IntegerNotDBNull(bpvorgangarchiv_ReLand.Value, 0)
                                Landkennzeichen = mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_ReLandKennz.Text, "")

                                ' The GotoKey result is not tested here. The lookup by number
                                ' further down rejects a country that is missing from the list.
                                BPGlobalData_Lae.First()
                                BPGlobalData_Lae.Indices("Nr").Select()
                                BPGlobalData_Lae.SetKey()
                                BPGlobalData_Lae_LandNr.AsInteger = Land
                                BPGlobalData_Lae.GotoKey()
                                KdKz = mdlAllgemein.StringNOTDBNull(BPGlobalData_Lae_LandISOKennz.Text, "")
                            Case "LIEFLAND"
                                Meldung = "Prüfung von exportierten Waren nach Einträgen beim LIEFERSCHEINLAND"
                                Land = mdlAllgemein.IntegerNotDBNull(bpvorgangarchiv_LiLand.Value, 0)
                                Landkennzeichen = mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_LiLandKennz.Text, "")

                                BPGlobalData_Lae.First()
                                BPGlobalData_Lae.Indices("Nr").Select()
                                BPGlobalData_Lae.SetKey()
                                BPGlobalData_Lae_LandNr.AsInteger = Land
                                BPGlobalData_Lae.GotoKey()
                                KdKz = mdlAllgemein.StringNOTDBNull(BPGlobalData_Lae_LandISOKennz.Text, "")
                            ' In INFOBLATT mode the ISO code is the text of the matching info
                            ' sheet entry. Landkennzeichen is cleared, so the DE test below can
                            ' only match by the country number.
                            Case "INFOBLATT"
                                Meldung = "Prüfung von exportierten Waren nach Einträgen im Infoblatt"
                                KdKz = sKUBezeich
                                Landkennzeichen = ""
                                Land = 0

                                BPGlobalData_Lae.First()
                                BPGlobalData_Lae.Indices("LandISOKennz").Select()
                                BPGlobalData_Lae.SetKey()
                                ' KeyFieldCount 1 makes GotoKey match on the ISO code alone.
                                BPGlobalData_Lae.KeyFieldCount = 1
                                BPGlobalData_Lae_LandISOKennz.AsString = KdKz
                                ' In INFOBLATT mode the country number is looked up from the ISO
                                ' code in the info sheet. If no country matches, Land stays 0 and
                                ' the document is skipped below.
                                If BPGlobalData_Lae.GotoKey() Then
                                    Land = mdlAllgemein.IntegerNotDBNull(BPGlobalData_Lae_LandNr.Value, 0)
                                End If
                        End Select

                        ' An info sheet text of exactly "NICHT" excludes the whole document from
                        ' the report.
                        If sKUBezeich = "NICHT" Then
                            ' With NICHT no header row and no positions are written for the
                            ' document, and reading goes on with the next archive record.
                            Meldung = "Laut Infoblatteintrag im Vorgang: " & mdlAllgemein.StringNOTDBNull(BPVorgangarchiv_Belegnr.Text, "") & " soll der Vorgang NICHT gemeldet werden."
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                        Else

                            ' Without a country number the document cannot be checked and is
                            ' skipped.
                            If Land = 0 Then
                                ' This applies to every export method. RECHLAND and LIEFLAND also
                                ' end here when the document's country field is empty or 0.
                                Meldung = "Auswertung nach Infoblatteintrag beim Vorgang - bei diesem Vorgang ist aber kein Land hinterlegt: " & mdlAllgemein.StringNOTDBNull(BPVorgangarchiv_Belegnr.Text, "")
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                GoTo Abbruch_VORGANG
                            End If

                            Meldung = "Gefundenes Land: " & Land.ToString
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                            'testen ob das Land existiert und ein EU-Land ist
                            BPGlobalData_Lae.Indices("Nr").Select()
                            ' The index Nr is selected again just before this line. That is needed
                            ' after the INFOBLATT branch, which left the index LandISOKennz
                            ' selected.
                            BPGlobalData_Lae.SetKey()
                            BPGlobalData_Lae_LandNr.AsInteger = Land
                            ' The country must exist in the country list and carry the EU flag.
                            ' Otherwise the document is not reported.
                            If Not BPGlobalData_Lae.GotoKey() Then
                                Meldung = "Das gesuchte Land existiert nicht in der Länderliste im " & mdlBPNext.BPProgrammversion
                                mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & Meldung)
                                GoTo Abbruch_VORGANG
                            Else
                                ' A null EU flag counts as False, so such a country is not
                                ' reported.
                                If Not mdlAllgemein.BooleanNotDBnull(BPGlobalData_Lae_EUkz.Value, False) Then
                                    Meldung = "Das gefundene Land ist KEIN EU-Land und somit nicht zu melden."
                                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    GoTo Abbruch_VORGANG
                                End If
                            End If
                            ' The country may carry the EU flag and still be excluded here, either
                            ' by country number 276 or by the code "DE".
                            If Land = 276 Or Landkennzeichen = "DE" Then
                                Meldung = "Das gefundene Land ist Deutschland und somit nicht zu melden."
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                GoTo Abbruch_VORGANG
                            End If

                            ' With EXPORTNURMITUSTDID set, documents whose UStId is empty or only
                            ' blanks are skipped.
                            If NurMitUstdID = True Then
                                ' Trim makes an UStId of only blanks count as empty.
                                If Trim(mdlAllgemein.StringNOTDBNull(BPVorgangArchiv_UStId.Text, "")) = "" Then
                                    Meldung = "Es sollen nur Vorgänge übernommen werden, die eine UstdID hinterlegt haben - bei diesem Vorgang ist das nicht der Fall."
                                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    GoTo Abbruch_VORGANG
                                Else
                                    Meldung = "Im Vorgang wurde die UstdID: " & Trim(mdlAllgemein.StringNOTDBNull(BPVorgangArchiv_UStId.Text, "")) & " gefunden - der Vorgang wird übernommen."
                                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                End If
                            End If

                            ' The document header row is written before its positions are read. If
                            ' no position is found, the header row stays without any Meldung rows.
                            SQLBefehl = "Insert into Vorgang (BELEGNR,LIEMPFAENGER,REEMPFAENGER,EXPORTIMPORT) values (@BELEGNR,@LIEMPFAENGER,@REEMPFAENGER,@EXPORTIMPORT);"
                            ' The header and all other rows go through the connection FB_Tabellen.
                            insertCommand = New FbCommand(SQLBefehl, FB_Tabellen)
                            insertCommand.Parameters.AddWithValue("@BELEGNR", vVorgang)
                            ' The three delivery names are joined with " - " even when some are
                            ' empty. Example: only Na1 "Muster" gives "Muster -  - ".
                            LIEMPFAENGER = mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_LiNa1.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_LiNa2.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_LiNa3.Text, "")
                            ' The joined names are cut to 49 characters. This cut, not the 50
                            ' below, sets the stored length. The text has the form "Name1 - Name2
                            ' - Name3".
                            LIEMPFAENGER = Microsoft.VisualBasic.Left(LIEMPFAENGER, 49)

                            ' The invoice recipient is built and cut the same way as the delivery
                            ' recipient.
                            REEMPFAENGER = mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_ReNa1.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_ReNa2.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(bpvorgangarchiv_ReNa3.Text, "")
                            REEMPFAENGER = Microsoft.VisualBasic.Left(REEMPFAENGER, 49)

                            insertCommand.Parameters.AddWithValue("@LIEMPFAENGER", Microsoft.VisualBasic.Left(LIEMPFAENGER, 50))
                            insertCommand.Parameters.AddWithValue("@REEMPFAENGER", Microsoft.VisualBasic.Left(REEMPFAENGER, 50))
                            ' EXPORT must match the text that the final delete uses when only
                            ' import reports are wanted.
                            insertCommand.Parameters.AddWithValue("@EXPORTIMPORT", "EXPORT")

                            ' The result is kept in the shared field mdlFBDatenbank.FBEQWP and
                            ' read straight away. The next insert overwrites it.
                            mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                            If Not mdlFBDatenbank.FBEQWP.Result Then
                                mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                                ' If the header insert fails, the document's positions are skipped
                                ' and the next document is read.
                                insertCommand.Dispose()
                                GoTo Abbruch_VORGANG
                            End If
                            insertCommand.Dispose()

                            'Positionen zum Vorgang finden
                            BPVorgangpositionArchiv.Indices("Nr").Select()
                            BPVorgangpositionArchiv.SetKey()
                            ' The key is the document number only. Positions are then read in the
                            ' order of the index Nr.
                            BPVorgangpositionArchiv_Belegnr.AsString = vVorgang
                            BPVorgangpositionArchiv.KeyFieldCount = 1

                            ' Positions are found by document number. The loop below stops at the
                            ' first position of another document.
                            If Not BPVorgangpositionArchiv.GotoKey() Then
                                Meldung = "Keine Vorgangpositionen gefunden - nichts zu melden."
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                GoTo Abbruch_VORGANG
                            End If

                            ' Each pass of this loop handles one position of the current document
                            ' and ends at the label Abbruch_POSITION, which moves to the next
                            ' position.
                            Do While Not BPVorgangpositionArchiv.Eof And BPVorgangpositionArchiv_Belegnr.Text = vVorgang

                                ' The flags are reset for each position, so an artikelfehler row
                                ' reports only the faults of this position.
                                IMFehlerUsprLand = False
                                YNFehlerWarennum = False
                                IMFehlerUsprReg = False
                                GW_IsError = False
                                LocFehlerEintrag = ""

                                ' A null article number becomes empty text and takes the skip
                                ' below.
                                artNr = mdlAllgemein.StringNOTDBNull(BPVorgangpositionArchiv.Fields.Item("ArtNr").Text, "")
                                ' A position without an article number is skipped without an error
                                ' row, because all flags are still false.
                                If artNr = "" Then
                                    Meldung = "Keine Artikelnummer bei Zeile: " & BPVorgangpositionArchiv.Fields.Item("ZeilenNr").Text
                                    GoTo Abbruch_POSITION
                                End If
                                Meldung = "--- Artikelnummer in Bearbeitung: " & artNr
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                                ' Positions that are parts of a bill of materials are skipped.
                                ' Only the head article of the list is reported.
                                If mdlAllgemein.BooleanNotDBnull(BPVorgangpositionArchiv_ArtSLiPosKz.Value, False) Then
                                    ' A null ArtSLiPosKz counts as False, so the position is
                                    ' processed.
                                    Meldung = "Dieser Artikel ist Bestandteil eines Artikels mit Stückliste - er wird nicht übernommen."
                                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    GoTo Abbruch_POSITION
                                End If

                                ' The article is looked up by its number through the index Nr for
                                ' every export position.
                                BPArtikel.Indices("Nr").Select()
                                BPArtikel.SetKey()
                                BPARTIKEL_ARTNR.AsString = artNr
                                ' LocFehlerEintrag keeps the article number as the artnr of a
                                ' possible artikelfehler row.
                                LocFehlerEintrag = artNr

                                ' A missing article does not stop the position. All four error
                                ' flags are set and the Meldung row is still written, with an
                                ' empty Warennummer, no region and weight 0. An artikelfehler row
                                ' follows below.
                                If Not BPArtikel.GotoKey() Then
                                    YNFehlerWarennum = True
                                    IMFehlerUsprReg = True
                                    IMFehlerUsprLand = True
                                    GW_IsError = True
                                    Meldung = "Die Artikelnummer " & artNr & " ist nicht in der Artikeldatenbank im büro+ vorhanden!"
                                    mdlAllgemein.Protokoll.WriteErrorEntry(Meldung)
                                End If

                                ' Artikelart is read whether or not GotoKey found the article. A
                                ' null value gives 0 and leads to the Standardartikel case.
                                Dim Artikelart As Integer
                                Artikelart = mdlAllgemein.IntegerNotDBNull(BPARTIKEL_ARTIKELART.Value, 0)
                                ' Article kinds 10, 20, 40, 50, 80 and 90 are never reported.
                                ' Kinds 0, 1, 5, 30 and 70 are reported, and so is any code not
                                ' listed here.
                                Select Case Artikelart
                                    Case 90
                                        'Teilzahlungsartikel
                                        Meldung = "Der Artikel ist ein 'Teilzahlungsartikel' - das wird nicht übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        GoTo Abbruch_POSITION
                                    Case 80
                                        'Zuschlagartikel
                                        Meldung = "Der Artikel ist ein 'Zuschlagartikel' - das wird nicht übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        GoTo Abbruch_POSITION
                                    Case 50
                                        'Rabattartikel
                                        Meldung = "Der Artikel ist ein 'Rabattartikel' - das wird nicht übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        GoTo Abbruch_POSITION
                                    Case 40
                                        'Rabattartikel
                                        Meldung = "Der Artikel ist ein 'Rabattartikel' - das wird nicht übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        GoTo Abbruch_POSITION
                                    Case 20
                                        'Floskelartikel
                                        Meldung = "Der Artikel ist ein 'Floskelartikel' - das wird nicht übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        GoTo Abbruch_POSITION
                                    Case 10
                                        'Frachtartikel
                                        Meldung = "Der Artikel ist ein 'Frachtartikel' - das wird nicht übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        GoTo Abbruch_POSITION
                                    Case 70
                                        'Kaufvertragsartikel
                                        Meldung = "Der Artikel ist ein 'Rabattartikel' - er wird übermittelt"
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    Case 30
                                        'Servicevertragsartikel
                                        Meldung = "Der Artikel ist ein 'Servicevertragsartikel' - er wird übermittelt"
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    Case 5
                                        'Kopfartikel-Variante für Variantenartikel
                                        Meldung = "Der Artikel ist ein 'Variantenartikel' - er wird übermittelt"
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    Case 1
                                        'Kopfartikel-Variante für Stücklistenartikel
                                        Meldung = "Der Artikel ist ein 'Stücklistenartikel' - er wird übermittelt"
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    ' For kind 0 the position is dropped only when variants are
                                    ' enabled (count above 0) and the article carries the variant
                                    ' flag. Without enabled variants the flag is not looked at.
                                    Case 0
                                        'Standardartikel

                                        'Prüfen, ob der Artikel ein Hauptartikel von Varianten ist --> Nicht übermitteln!
                                        If mdlBPNext.BPAnzahl_freigeschalteter_Artikelvarianten > 0 AndAlso mdlAllgemein.BooleanNotDBnull(BPARTIKEL_VARIANTENKZ.Value, False) Then
                                            Meldung = "Der Artikel ist ein Hauptartikel von Varianten - er wird nicht übermittelt."
                                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                            GoTo Abbruch_POSITION
                                        End If

                                        Meldung = "Der Artikel ist ein 'Standardartikel' - er wird übermittelt."
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                End Select

                                ' The parameters are added below in a different order than the
                                ' column list. Each is bound by its name.
                                SQLBefehl = "Insert into Meldung (artnr,eigenmasse,geschaeftsart,lieferant,masseinheit,pruefdatum,rechnungswert,ursprungsland,Ursprungsregion,versendungsland,warennummer,verkehrsrichtung)"
                                SQLBefehl += " values ("
                                SQLBefehl += "@artnr,@eigenmasse,@geschaeftsart,@lieferant,@masseinheit,@pruefdatum,@rechnungswert,@ursprungsland,@ursprungsregion,@versendungsland,@warennummer,@verkehrsrichtung);"

                                insertCommand = New FbCommand(SQLBefehl, FB_Tabellen)
                                Try
                                    ' The article number is read again from the position record,
                                    ' not taken from artNr. A failed read is only logged.
                                    insertCommand.Parameters.AddWithValue("@artnr", mdlAllgemein.StringNOTDBNull(BPVorgangpositionArchiv.Fields.Item("ArtNr").Text, ""))
                                Catch ex As Exception
                                    mdlAllgemein.Protokoll.WriteErrorEntry("Fehler beim Versuch die Artikelnummer zu erkennen: " & ex.Message)
                                End Try
                                ' The position's Preis field is converted with the document's
                                ' currency factor.
                                Rechnungswert = mdlAllgemein.DoubleNOTDBNull(BPVorgangpositionArchiv.Fields.Item("Preis").Value, 0.0) * FWFakBWFAk

                                Try
                                    insertCommand.Parameters.AddWithValue("@rechnungswert", Rechnungswert)
                                Catch ex As Exception
                                    mdlAllgemein.Protokoll.WriteErrorEntry("Fehler beim Versuch den Rechnugnswert der Position zu erkennen: " & ex.Message)
                                End Try
                                ' The numeric Geschäftsart of the current slot is sent here.
                                ' Import rows send IM instead.
                                insertCommand.Parameters.AddWithValue("@geschaeftsart", iGeschaeftsart)
                                Try
                                    ' KdKz is the ISO code from the country list, or in INFOBLATT
                                    ' mode the info sheet text.
                                    insertCommand.Parameters.AddWithValue("@versendungsland", KdKz)
                                Catch ex As Exception
                                    mdlAllgemein.Protokoll.WriteErrorEntry("Fehler beim setzen vom Versendungsland: " & ex.Message)
                                End Try
                                ' The archive date that was used as the key is stored as
                                ' Prüfdatum.
                                insertCommand.Parameters.AddWithValue("@pruefdatum", Pruefdatum)
                                ' AdrNr is read from the document header record, not from the
                                ' position.
                                Try
                                    ' The address number of the document is stored as Lieferant.
                                    insertCommand.Parameters.AddWithValue("@lieferant", mdlAllgemein.StringNOTDBNull(BPVorgangarchiv.Fields.Item("AdrNr").Text, ""))
                                Catch ex As Exception
                                    mdlAllgemein.Protokoll.WriteErrorEntry("Fehler beim setzen der Adressnummer des Lieferanten: " & ex.Message)
                                End Try

                                ' EX must match the Verkehrsrichtung that the final delete uses
                                ' when only import reports are wanted.
                                insertCommand.Parameters.AddWithValue("@verkehrsrichtung", "EX")

                                ' At this point YNFehlerWarennum is set only when the article is
                                ' missing. The tariff number is then sent empty.
                                If Not YNFehlerWarennum Then
                                    Try
                                        ' Blanks are removed before the check. Example: "1234 56
                                        ' 78" becomes "12345678".
                                        warennr = Replace(mdlAllgemein.StringNOTDBNull(BPArtikel.Fields.Item(ArtSelStatWarNr).Text, ""), " ", "").Trim
                                    Catch ex As Exception
                                        mdlAllgemein.Protokoll.WriteEntryProcedure("Ein Fehler ist aufgetreten die stat. Warennummer des Artikels auszulesen: " & ex.Message, ProtokollEbene.Oberste)
                                        warennr = ""
                                    End Try
                                    ' An empty number is flagged and sent empty. The digit, length
                                    ' and Stammdaten checks do not run for it.
                                    If warennr = "" Then
                                        YNFehlerWarennum = True
                                        Meldung = "Die Warennummer ist leer!"
                                        mdlAllgemein.Protokoll.WriteErrorEntry(Meldung)
                                    Else
                                        Ziffern = "1234567890"
                                        ' Every character must be a digit 0 to 9. The first
                                        ' character that is not a digit flags the number and stops
                                        ' the scan.
                                        For Zeichenposition = 1 To Len(warennr)
                                            ' Mid takes one character, and InStr returns 0 when
                                            ' that character is not in Ziffern. Example:
                                            ' "8471A050" is flagged at position 5.
                                            If InStr(Ziffern, Mid(warennr, Zeichenposition, 1)) = 0 Then
                                                YNFehlerWarennum = True
                                                Meldung = "Ungültige Zeichen gefunden in der gefunden Warennummer: " & warennr
                                                mdlAllgemein.Protokoll.WriteErrorEntry(Meldung)
                                                Exit For
                                            End If
                                        Next

                                        ' Export numbers must be exactly 8 digits. Longer and
                                        ' shorter numbers are both flagged, and the value is still
                                        ' sent.
                                        If Len(warennr) > 8 Then
                                            YNFehlerWarennum = True
                                            Meldung = "Die aus büro+ ausgelesene Zolltarifnummer ist zu lang! " & warennr
                                            mdlAllgemein.Protokoll.WriteErrorEntry(Meldung)
                                        End If

                                        If Len(warennr) < 8 Then
                                            YNFehlerWarennum = True
                                            Meldung = "Die aus büro+ ausgelesene Zolltarifnummer ist zu kurz! " & warennr
                                            mdlAllgemein.Protokoll.WriteErrorEntry(Meldung)
                                        End If

                                        ' The single quotes are doubled so that the number stays
                                        ' inside the SQL string literal. An ID of 0 means the
                                        ' Stammdaten lookup found no match.
                                        SQLStrToID = "Select ID from Stammdaten where stammdaten.warennr='" & Replace(warennr, "'", "''") & "';"
                                        StammdatenID = mdlFBDatenbank.FBGetIDVALUE(SQLStrToID, Nothing)

                                        If StammdatenID = 0 Then
                                            YNFehlerWarennum = True
                                            ' For 99999999 the flag is still set, but nothing is
                                            ' logged here and no artikelfehler row is written
                                            ' below.
                                            If warennr <> "99999999" Then
                                                Meldung = "Kann die stat. Warennummer " & warennr & " in den Stammdaten nicht finden."
                                                mdlAllgemein.Protokoll.WriteErrorEntry(Meldung)
                                            End If
                                        End If
                                    End If

                                    ' The stored Warennummer is at most 20 characters long.
                                    warennr = Microsoft.VisualBasic.Left(warennr, 20)
                                Else
                                    ' A missing article sends an empty tariff number. That also
                                    ' makes the 99999999 test below true, so the artikelfehler row
                                    ' is written.
                                    warennr = ""
                                End If
                                ' A flagged number is still sent. Only the artikelfehler row marks
                                ' it for correction.
                                insertCommand.Parameters.AddWithValue("@warennummer", warennr)

                                'Länderisokennzeichen eintragen!
                                szUrsprungsland = ""
                                ' The export pass always sends an empty Ursprungsland. So the "DE"
                                ' branch below is never taken, and an empty region is replaced by
                                ' 99 without setting the error flag.
                                insertCommand.Parameters.AddWithValue("@ursprungsland", szUrsprungsland)

                                ' IMFehlerUsprReg is set at this point only when the article is
                                ' missing.
                                If Not IMFehlerUsprReg Then
                                    Try
                                        ' ArtSelURegion names the article field that holds the
                                        ' region. A failed read is logged and gives an empty
                                        ' region.
                                        szUrsprungsregion = mdlAllgemein.StringNOTDBNull(BPArtikel.Fields.Item(ArtSelURegion).Text, "")
                                    Catch ex As Exception
                                        mdlAllgemein.Protokoll.WriteErrorEntry("Fehler beim erkennen der Ursprungsregion: " & ex.Message)
                                        szUrsprungsregion = ""
                                    End Try

                                    If szUrsprungsregion.Length = 0 Then
                                        If szUrsprungsland = "DE" Then
                                            IMFehlerUsprReg = True
                                            Meldung = "Ursprungsland ist DE, aber keine Ursprungsregion hinterlegt."
                                        Else
                                            Meldung = "Keine Ursprungsregion gefunden - es wird 99 gesetzt."
                                            szUrsprungsregion = "99"
                                            IMFehlerUsprReg = False
                                        End If
                                    Else
                                        ' A found region is cut to 20 characters before it is
                                        ' stored.
                                        szUrsprungsregion = Microsoft.VisualBasic.Left(szUrsprungsregion, 20)
                                        Meldung = "Ursprungsregion gefunden: " & szUrsprungsregion
                                    End If
                                Else
                                    szUrsprungsregion = ""
                                    Meldung = "Keine Ursprungsregion gefunden."
                                End If

                                ' The region trace is logged for every export position, whichever
                                ' branch set the text.
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                                insertCommand.Parameters.AddWithValue("@ursprungsregion", szUrsprungsregion)

                                ' At this point GW_IsError is only set when the article is
                                ' missing. In that case the weight is 0 and no weight fields are
                                ' read.
                                If Not GW_IsError Then
                                    ' This branch runs only for a found article. EigenMasse starts
                                    ' at 0 and is rebuilt from the quantity and the unit weight.
                                    EigenMasse = 0
                                    ' A null Mge gives quantity 0, so the weight becomes 0 as
                                    ' well, but the weight flag stays as the weight field decides.
                                    Positionsmenge = mdlAllgemein.DoubleNOTDBNull(BPVorgangpositionArchiv.Fields.Item("Mge").Value, 0.0)

                                    If Positionsmenge = 0 Then
                                        Meldung = "Keine Menge bei der Vorgangposition gefunden. Menge = 0"
                                    Else
                                        Meldung = "Menge gefunden: " & Positionsmenge.ToString
                                    End If

                                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                                    ' A setting starting with "GEW" takes the article's weight
                                    ' field. Any other setting names the article field that holds
                                    ' the weight. In both cases the result is quantity times unit
                                    ' weight.
                                    If ArtGewStehtIn.ToUpper.StartsWith("GEW") Then
                                        ' BPARTIKEL_GEW is the article's own weight field. A null
                                        ' value counts as 0.
                                        EigenMasse = mdlAllgemein.DoubleNOTDBNull(BPARTIKEL_GEW.Value, 0.0)
                                        ' A weight of 0 sets the weight flag but still produces a
                                        ' row with weight 0.
                                        If EigenMasse = 0 Then
                                            Meldung = "Kein Gewicht gefunden beim Artikel."
                                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                            GW_IsError = True
                                        Else
                                            Meldung = "Gewicht in Artikel: GEWICHT: " & EigenMasse.ToString & " - Menge: " & Positionsmenge.ToString
                                        End If

                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                        ' Example: Mge 4 and GEW 2.5 give EigenMasse 10 before the
                                        ' unit conversion.
                                        EigenMasse = Positionsmenge * EigenMasse
                                        Meldung = "Übernommenes Gewicht: " & EigenMasse.ToString
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    Else
                                        ' The code stored in ArtGewStehtIn (for example SEL7) is
                                        ' used directly as the article field name.
                                        EigenMasse = mdlAllgemein.DoubleNOTDBNull(BPArtikel.Fields.Item(ArtGewStehtIn).Value, 0.0)
                                        ' In this branch a weight of 0 is flagged too, and the row
                                        ' is still written with weight 0.
                                        If EigenMasse = 0 Then
                                            Meldung = "Kein Gewicht gefunden beim Artikel (Selektionsfeld: " & ArtGewStehtIn & ")"
                                            GW_IsError = True
                                        Else
                                            Meldung = "Gewicht in Selektionsfeld: GEWICHT: " & EigenMasse.ToString & " - Menge: " & Positionsmenge.ToString
                                        End If

                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                                        EigenMasse = Positionsmenge * EigenMasse
                                        Meldung = "Übernommenes Gewicht: " & EigenMasse.ToString
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    End If

                                    ' The weight unit from ArtGewichtIn was upper-cased when it
                                    ' was read. G divides by 1000 and T multiplies by 1000. Any
                                    ' other value leaves the number unconverted and treats it as
                                    ' kilograms.
                                    Select Case GewichtIn
                                        Case "G"
                                            EigenMasse = EigenMasse / 1000
                                            Meldung += "Gewicht in Gramm - in KG umrechnen."
                                        Case "KG"
                                            Meldung = "Gewicht in KG - es erfolgt keine Umrechnung."
                                        ' Example for tonnes: 0.25 t becomes 250 kg.
                                        Case "T"
                                            Meldung += "Gewicht in Tonnen - in KG umrechnen."
                                            EigenMasse = EigenMasse * 1000
                                    End Select
                                    ' Meldung is replaced here, so the next log line shows the
                                    ' weight before and after rounding.
                                    Meldung = "Gewicht: " & EigenMasse.ToString & " - gerundet ergibt sich: "
                                    ' Math.Round with no mode rounds halves to even, so 2.5 kg
                                    ' becomes 2 and 3.5 kg becomes 4. Example in grams: Mge 3 *
                                    ' GEW 250 = 750 g, then 0.75 kg, which rounds to 1 kg.
                                    EigenMasse = Math.Round(EigenMasse, 0)
                                    Meldung += EigenMasse.ToString & " KG"
                                Else
                                    ' For a missing article the weight stays 0, but the quantity
                                    ' is still read. The Case Else below can then send it as
                                    ' Masseinheit.
                                    EigenMasse = 0
                                    Positionsmenge = mdlAllgemein.DoubleNOTDBNull(BPVorgangpositionArchiv.Fields.Item("Mge").Value, 0.0)
                                    Meldung = "Den Artikel gibt es nicht - es kann kein Gewicht geholt werden."
                                End If
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                                ' The weight is sent as the rounded kilogram value.
                                insertCommand.Parameters.AddWithValue("@eigenmasse", EigenMasse)
                                ' The setting is matched by its exact text. For any other setting
                                ' the position quantity is sent, rounded to whole units.
                                Select Case besondereMasseinheit
                                    Case "Mge der jew. Pos. in Stk * Gewicht"
                                        ' EigenMasse is already the quantity times the weight, as in the import pass.
                                        MasseinheitWert = EigenMasse
                                        MasseinheitWert = Math.Round(MasseinheitWert, 0)
                                        Meldung = "Masseinheit: Mge der jew. Pos. in Stk * Gewicht --> " & MasseinheitWert.ToString
                                        insertCommand.Parameters.AddWithValue("@masseinheit", MasseinheitWert)
                                    ' Here Math.Round also rounds halves to even, so a quantity of
                                    ' 0.5 is sent as 0 and 1.5 as 2.
                                    Case Else
                                        Meldung = "Masseinheit: " & besondereMasseinheit & " --> Menge: " & Math.Round(Positionsmenge, 0)
                                        insertCommand.Parameters.AddWithValue("@masseinheit", Math.Round(Positionsmenge, 0))
                                End Select

                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                                'Übernahme der Vorgangposition
                                If Lizenz Then
                                    ' With a licence every export position that reaches this point
                                    ' is inserted.
                                    mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                                    If Not mdlFBDatenbank.FBEQWP.Result Then
                                        mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                                        insertCommand.Dispose()
                                        ' A failed Meldung insert leaves the document. The
                                        ' remaining positions and the artikelfehler row of this
                                        ' position are skipped.
                                        GoTo Abbruch_VORGANG
                                    End If
                                    insertCommand.Dispose()
                                Else
                                    ' Without a licence only the first 10 export positions are
                                    ' inserted. Later ones are logged as demo records and dropped.
                                    If iPosNum < 10 Then
                                        mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                                        If Not mdlFBDatenbank.FBEQWP.Result Then
                                            mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                                            insertCommand.Dispose()
                                            GoTo Abbruch_VORGANG
                                        End If
                                        insertCommand.Dispose()
                                    Else
                                        insertCommand.Dispose()
                                        Meldung = "*****   DEMO VERSION - Datensatz wurde nicht übernommen!"
                                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                    End If

                                    ' The counter also grows for positions that were not inserted,
                                    ' so it never drops back under 10.
                                    iPosNum += 1
                                End If

                                ' One artikelfehler row per faulty position. Each flag is stored
                                ' as 1 or 0 so the article can be corrected later.
                                If IMFehlerUsprReg = True Or IMFehlerUsprLand = True Or GW_IsError = True Or YNFehlerWarennum = True Then
                                    ' The 99999999 exception covers all four flags, so for such a
                                    ' number no weight or region fault is recorded either.
                                    If warennr <> "99999999" Then
                                        SQLBefehl = "insert into artikelfehler (Artnr,Warennr,Ursprungsregion,Ursprungsland,Gewicht,Vorgang) values "
                                        SQLBefehl += "(@Artnr,@Warennr,@Ursprungsregion,@Ursprungsland,@Gewicht,@Vorgang);"
                                        insertCommand = New FbCommand(SQLBefehl, FB_Tabellen)
                                        ' LocFehlerEintrag holds the article number of the
                                        ' position, which is set even when the article is missing.
                                        insertCommand.Parameters.AddWithValue("@artnr", LocFehlerEintrag)

                                        If YNFehlerWarennum Then
                                            insertCommand.Parameters.AddWithValue("@Warennr", 1)
                                        Else
                                            insertCommand.Parameters.AddWithValue("@Warennr", 0)
                                        End If
                                        If IMFehlerUsprReg Then
                                            insertCommand.Parameters.AddWithValue("@Ursprungsregion", 1)
                                        Else
                                            insertCommand.Parameters.AddWithValue("@Ursprungsregion", 0)
                                        End If
                                        If IMFehlerUsprLand Then
                                            insertCommand.Parameters.AddWithValue("@Ursprungsland", 1)
                                        Else
                                            insertCommand.Parameters.AddWithValue("@Ursprungsland", 0)
                                        End If
                                        If GW_IsError Then
                                            insertCommand.Parameters.AddWithValue("@Gewicht", 1)
                                        Else
                                            insertCommand.Parameters.AddWithValue("@Gewicht", 0)
                                        End If

                                        ' The Vorgang column holds the document number of the
                                        ' current archive record.
                                        insertCommand.Parameters.AddWithValue("@Vorgang", mdlAllgemein.StringNOTDBNull(BPVorgangarchiv_Belegnr.Text, ""))

                                        mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                                        If Not mdlFBDatenbank.FBEQWP.Result Then
                                            mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                                            ' If the error row insert fails, the document's
                                            ' remaining positions are skipped.
                                            insertCommand.Dispose()
                                            GoTo Abbruch_VORGANG
                                        End If
                                        insertCommand.Dispose()
                                    End If
                                End If

Abbruch_POSITION:
                                ' Every skip of a single position jumps here and continues with
                                ' the next position of the same document.
                                BPVorgangpositionArchiv.Next()
                            Loop

                        End If
Abbruch_VORGANG:
                        ' Every skip of a whole document jumps here. The loop condition then
                        ' decides whether the next record still belongs to this Vorgangart and
                        ' day.
                        BPVorgangarchiv.Next()
                    Loop
                Else
                    ' A day without any document of this Vorgangart still counts as one progress
                    ' step below.
                    Meldung = "Kein Vorgang (Prüfvorgangart) gefunden."
                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                End If

                ' Progress counts one step per day and Vorgangart. Cancellation is checked only
                ' here, once per day, so a busy day is finished before the job stops.
                iAnzahlVorgaenge += 1
                WorkerHelper.Art = BGWProgressArt.FORTSCHRITTSANZEIGE
                WorkerHelper.Counter = iAnzahlVorgaenge
                WorkerHelper.Rekordanzahl = iMaxDatensaetze

                ' Example: with 150 steps, step 75 reports CInt(75 * 100 / 150) = 50 percent.
                worker.ReportProgress(CInt(iAnzahlVorgaenge * 100 / iMaxDatensaetze), WorkerHelper)

                ' When cancellation is pending, e.Cancel is set and no e.Result is given. The
                ' final deletes are not run.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

            Next auswtag
        Next j

        ' The import pass reads the history records of each day and does not look at the
        ' Vorgangart slots.
        Meldung = "Importierte Ware wird geprüft."

        ' This MELDUNG is sent with percentage 0. It reuses the Counter and Rekordanzahl from the
        ' last export step.
        WorkerHelper.Art = BGWProgressArt.MELDUNG
        WorkerHelper.Meldung = Meldung
        worker.ReportProgress(0, WorkerHelper)
        Meldung = vbCrLf & "importierte Ware wird geprüft ***********************************************************" & vbCrLf
        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

        ' BPArtikel keeps the index Nr for the whole import pass. The GotoKey below relies on it.
        BPHistory.Indices("Dat").Select()

        ' The three indices are selected once before the day loop. BPAdressen is selected again
        ' for each record below.
        BPArtikel.Indices("Nr").Select()

        BPAdressen.Indices("Nr").Select()

        ' This start value is overwritten by the first pass of the loop.
        Pruefdatum = DateAdd(DateInterval.Day, -1, ersteTagVergangenerMonat)
        For auswtag = 1 To Anzahl_Tage
            ' The same day formula as in the export pass, so both passes cover the same dates.
            Pruefdatum = DateAdd(DateInterval.Day, auswtag, ersteTagVergangenerMonat)

            Meldung = "Prüfdatum: " & Pruefdatum
            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
            BPHistory.SetKey()
            ' KeyFieldCount 1 makes GotoKey match on the date field of the index Dat alone.
            BPHistory.KeyFieldCount = 1
            ' The date is given as text for the key. The loop below reads records until this text
            ' no longer matches the day.
            BPHistory_Dat.AsString = Pruefdatum

            ' A day without history records logs one line and still adds one overall progress step
            ' below.
            If Not BPHistory.GotoKey Then
                Meldung = "Kein Vorgang an diesem Tag gefunden."
                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
            Else
                Meldung = "An diesem Tag wurden Vorgänge gefunden."
                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                ' The loop reads history records while the date field's text equals Pruefdatum.
                ' The first record of another day ends it.
                Do While Not BPHistory.Eof And BPHistory_Dat.AsString = Pruefdatum

                    ' The flags and LocFehlerEintrag are reset for each history record, so the
                    ' error row at the label reflects only this record.
                    IMFehlerUsprLand = False
                    YNFehlerWarennum = False
                    IMFehlerUsprReg = False
                    GW_IsError = False
                    LocFehlerEintrag = ""

                    ' vVorgang is the document number. The filter, the Vorgang row and the error
                    ' row all use it.
                    vVorgang = mdlAllgemein.StringNOTDBNull(BPHistory_Belegnr.Text, "")
                    Meldung = "---------------------"

                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                    ' VORGANGFILTER is a prefix of the document number, compared
                    ' case-insensitively. An empty filter keeps every document.
                    If Vorgangfilter <> "" Then
                        If Not vVorgang.ToUpper.StartsWith(Vorgangfilter.ToUpper) Then
                            Meldung = "Ein Vorgang wurde gefunden - er passt aber nicht zum Vorgangfilter - der Vorgang wird nicht übernommen."
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                            ' This jump lands after the error-row block, so a filtered document
                            ' leaves no trace apart from the log.
                            GoTo Abbruch_VORGANGARCHIV_INNER
                        End If
                    End If

                    ' Any exception from this call is swallowed, so a problem with the field
                    ' EPreisBG does not stop the pass.
                    Try
                        BPHistory.Fields.Item("EPreisBG").GetEditObject(EditTyp.etBetrag)
                    Catch ex As Exception

                    End Try

                    'Adresse anhand der Adressnummer in der HISTORY finden - um zu prüfen, ob EU-Lieferant und Kreditor
                    BPAdressen.Indices("Nr").Select()
                    BPAdressen.SetKey()
                    ' The address is looked up by the AdrNr text of the history record.
                    BPAdressen_AdrNr.AsString = BPHistory_AdrNr.Text

                    ' An import position counts only if the address exists, has the EU flag, and
                    ' has a status whose KredDebKz marks a creditor. Each failed test skips the
                    ' position without an error row.
                    If Not BPAdressen.GotoKey() Then
                        Meldung = "Die Adressnummer: " & BPHistory_AdrNr.Text & " kann nicht als gültige Adresse gefunden werden. Position wird nicht gemeldet."
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        GoTo Abbruch_POSITION_INNER
                    End If

                    If Not mdlAllgemein.BooleanNotDBnull(BPAdressen_AuslKdEUKz.Value, False) Then
                        Meldung = "Die Adressnummer: " & BPHistory_AdrNr.Text & " ist kein EU Lieferant. Position wird nicht gemeldet."
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        GoTo Abbruch_POSITION_INNER
                    End If
                    ' The status is found by its name, Bez, using the Status text of the address
                    ' as key.
                    BPMandant_Sts.Indices("Bez").Select()
                    BPMandant_Sts.SetKey()
                    BPMandant_STS_Bez.AsString = BPAdressen_Status.Text

                    If Not BPMandant_Sts.GotoKey Then
                        Meldung = "Zur Adresse: " & BPHistory_AdrNr.Text & " kann keine Statusinformation bzgl. Debitor / Kreditor abgerufen werden. Position wird nicht gemeldet."
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        GoTo Abbruch_POSITION_INNER
                    End If

                    If Not mdlAllgemein.BooleanNotDBnull(BPMandant_Sts_KredDebKz.Value, False) Then
                        Meldung = "Die Adresse: " & BPHistory_AdrNr.Text & " ist kein Kreditor (Lieferant). Position wird nicht gemeldet."
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        GoTo Abbruch_POSITION_INNER
                    End If
                    Meldung = "Die gefundene Adresse: " & BPHistory_AdrNr.Text & " ist ein Kreditor (Lieferant) mit EU Kennzeichen."
                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                    'Artikel für die Position finden
                    BPArtikel.First()
                    ' BPArtikel still uses the index Nr selected before the day loop. SetKey opens
                    ' the key that the article number fills.
                    BPArtikel.SetKey()

                    ' The history article number is used both as the lookup key and as the artnr
                    ' of the Meldung and artikelfehler rows.
                    LocFehlerEintrag = mdlAllgemein.StringNOTDBNull(BPHistory_ArtNr.Text, "")
                    BPARTIKEL_ARTNR.AsString = LocFehlerEintrag

                    szUrsprungsland = ""
                    szUrsprungsregion = ""

                    ' Only a found article is checked further. Its origin country, tariff number
                    ' and weight all come from this record.
                    If BPArtikel.GotoKey Then
                        Meldung = "Gefundener Artikel: " & mdlAllgemein.StringNOTDBNull(BPARTIKEL_ARTNR.Text, "")
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        ' The origin country comes from the article field named in ArtSelULand. An
                        ' empty value flags the position, so only an artikelfehler row is written
                        ' for it.
                        szUrsprungsland = mdlAllgemein.StringNOTDBNull(BPArtikel.Fields.Item(ArtSelULand).Text, "")

                        ' In the import pass an empty origin country sets IMFehlerUsprLand. That
                        ' flag is never set in the export pass apart from a missing article.
                        If szUrsprungsland = "" Then
                            IMFehlerUsprLand = True
                            Meldung = "Artikel: " & mdlAllgemein.StringNOTDBNull(BPHistory_ArtNr.Text, "") & " wurde gefunden - kein Ursprungsland dazu gefunden. --> Keine Auswertung möglich."
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        Else
                            Meldung = "Artikel: " & mdlAllgemein.StringNOTDBNull(BPHistory_ArtNr.Text, "") & " wurde gefunden - Ursprungsland dazu: " & szUrsprungsland
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        End If
                    Else
                        ' An unknown article is skipped. All flags are still false here, so no
                        ' artikelfehler row is written.
                        Meldung = "Der Artikel: " & LocFehlerEintrag & " wurde nicht gefunden."
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        GoTo Abbruch_POSITION_INNER
                    End If

                    'Ursprungsregion Standard-Wert!
                    szUrsprungsregion = szV_Ursprungsregion

                    'Statistische Warennummer zu Import Artikeln
                    warennr = Replace(mdlAllgemein.StringNOTDBNull(BPArtikel.Fields.Item(ArtSelStatWarNr).Text, ""), " ", "").Trim
                    ' An empty number is flagged, and the position is then kept out of Meldung at
                    ' the test below.
                    If warennr = "" Then
                        YNFehlerWarennum = True
                        Meldung = mdlAllgemein.StringNOTDBNull(BPARTIKEL_ARTNR.Text, "") & " Keine stat. Warennummer bei diesem Artikel gefunden. Position wird nicht gemeldet."
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                    Else
                        ' As in the export check, blanks were removed first. Numbers shorter than
                        ' 8 digits are not flagged here.
                        Ziffern = "1234567890"
                        ' Example: "8471 3000" has its blank removed first and passes as
                        ' "84713000".
                        For Zeichenposition = 1 To Len(warennr)
                            If InStr(Ziffern, Mid(warennr, Zeichenposition, 1)) = 0 Then
                                YNFehlerWarennum = True
                                Meldung = "Ungültige Zeichen gefunden in der gefunden Warennummer: " & warennr
                                mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                                Exit For
                            End If
                        Next

                        ' Only numbers that are too long are flagged here. "847130" with six
                        ' digits passes the length test and goes on to the Stammdaten lookup.
                        If Len(warennr) > 8 Then
                            YNFehlerWarennum = True
                            Meldung = "Stat. Warennummer länger als 8 Zeichen --> Fehler!"
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        End If

                        ' An ID of 0 from this lookup flags the number as unknown.
                        SQLStrToID = "Select ID from Stammdaten where stammdaten.warennr='" & Replace(warennr, "'", "''") & "';"
                        StammdatenID = mdlFBDatenbank.FBGetIDVALUE(SQLStrToID, Nothing)
                        If StammdatenID = 0 Then
                            YNFehlerWarennum = True
                            Meldung = "Kann die stat. Warennummer in den Stammdaten nicht finden."
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                        End If
                        Meldung = "Statistische Warennummer: " & warennr
                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                    End If

                    ' Any Warennummer or origin error keeps the position out of Meldung and leads
                    ' to the artikelfehler row at the label. A zero weight is not part of this
                    ' test and is still inserted.
                    If YNFehlerWarennum Or IMFehlerUsprReg Or IMFehlerUsprLand Then
                        ' A flagged position goes straight to the error-row block. No Meldung or
                        ' Vorgang row is written for it.
                        GoTo Abbruch_POSITION_INNER
                    End If

                    ' szUrsprungsregion is always the I_BUNDESLAND value here, because the import
                    ' pass never reads the article's region field. IMFehlerUsprReg therefore stays
                    ' False for import positions.
                    Meldung = "Ursprungsland: " & szUrsprungsland & " - Ursprungsregion: " & szUrsprungsregion & " - Warennummer: " & warennr & vbCrLf
                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                    SQLBefehl = "Insert into Meldung (artnr , eigenmasse , geschaeftsart , lieferant , masseinheit , pruefdatum , rechnungswert , ursprungsland , Ursprungsregion , versendungsland , warennummer , verkehrsrichtung ) values  "
                    SQLBefehl += " ( @artnr , @eigenmasse , @geschaeftsart , @lieferant , @masseinheit , @pruefdatum , @rechnungswert , @ursprungsland, @ursprungsregion , @versendungsland , @warennummer , @verkehrsrichtung) ;"

                    ' This command is disposed on each of the insert paths below before the
                    ' Vorgang insert builds its own command.
                    insertCommand = New FbCommand(SQLBefehl, FB_Tabellen)

                    BPAnschriften.First()

                    ' The main address of the supplier is found by the index AdrNrAnsNr with AdrNr
                    ' and address number 0.
                    BPAnschriften.Indices("AdrNrAnsNr").Select()
                    BPAnschriften.SetKey()
                    BPAnschriften_AdrNr.Text = mdlAllgemein.StringNOTDBNull(BPHistory_AdrNr.Text, "")
                    ' Address number 0 is taken as the main address. Its country's ISO code
                    ' becomes the Versendungsland.
                    BPAnschriften_AnsNr.Value = 0
                    ' The fields of this address also supply the recipient names of the import
                    ' Vorgang row below.
                    BPAnschriften.GotoKey()

                    'Land der Hauptanschrift als Versendungsland
                    BPGlobalData_Lae.Indices("Nr").Select()
                    BPGlobalData_Lae.SetKey()
                    ' A null country gives 0, which is used as the key for the country lookup.
                    BPGlobalData_Lae_LandNr.AsInteger = mdlAllgemein.IntegerNotDBNull(BPAnschriften_Land.Value, 0)
                    BPGlobalData_Lae.GotoKey()

                    ' The supplier's country ISO code becomes the Versendungsland of the import
                    ' row.
                    insertCommand.Parameters.AddWithValue("@versendungsland", mdlAllgemein.StringNOTDBNull(BPGlobalData_Lae_LandISOKennz.Text, ""))
                    insertCommand.Parameters.AddWithValue("@ursprungsregion", szUrsprungsregion)
                    insertCommand.Parameters.AddWithValue("@ursprungsland", szUrsprungsland)
                    ' Import rows carry the text "IM" as Geschäftsart. Export rows carry the
                    ' numeric Geschäftsart of the Vorgangart.
                    insertCommand.Parameters.AddWithValue("@geschaeftsart", "IM")
                    ' The import number is sent without being cut to 20 characters.
                    insertCommand.Parameters.AddWithValue("@warennummer", warennr)
                    insertCommand.Parameters.AddWithValue("@pruefdatum", Pruefdatum)
                    ' The supplier's address number is sent as Lieferant, as in the export pass.
                    insertCommand.Parameters.AddWithValue("@Lieferant", mdlAllgemein.StringNOTDBNull(BPHistory_AdrNr.Text, ""))

                    'BPHistory_GPreisNT: Gesamtpreis netto
                    insertCommand.Parameters.AddWithValue("@Rechnungswert", mdlAllgemein.DoubleNOTDBNull(BPHistory_GPreisNT.Value, 0.0))
                    ' The article number from the history record is sent as artnr.
                    insertCommand.Parameters.AddWithValue("@ArtNr", LocFehlerEintrag)
                    ' IM must match the text that the final delete uses when only export reports
                    ' are wanted.
                    insertCommand.Parameters.AddWithValue("@verkehrsrichtung", "IM")

                    ' The weight is computed again from zero for each import position.
                    EigenMasse = 0

                    Meldung = "Gefundene Menge: " & mdlAllgemein.DoubleNOTDBNull(BPHistory_BuchMge.Value, 0.0).ToString
                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                    Positionsmenge = mdlAllgemein.DoubleNOTDBNull(BPHistory_BuchMge.Value, 0.0)

                    ' Unlike the export pass, the weight is read after the skip test. A weight
                    ' error therefore does not keep the position out of Meldung; it only adds an
                    ' artikelfehler row.
                    If ArtGewStehtIn.ToUpper.StartsWith("GEW") Then
                        ' With a "GEW" setting, the quantity is multiplied by the article weight
                        ' directly. A weight of 0 is not flagged in this branch.
                        EigenMasse = mdlAllgemein.DoubleNOTDBNull(BPHistory_BuchMge.Value, 0.0) * mdlAllgemein.DoubleNOTDBNull(BPARTIKEL_GEW.Value, 0.0)
                        Meldung = "Gewicht steht beim Artikel: " & EigenMasse.ToString
                    Else
                        ' The code in ArtGewStehtIn names the article field that holds the unit
                        ' weight, as in the export pass.
                        EigenMasse = mdlAllgemein.DoubleNOTDBNull(BPArtikel.Fields.Item(ArtGewStehtIn).Value, 0.0)
                        If EigenMasse = 0 Then
                            Meldung = "Kein Gewicht gefunden beim Artikel."
                            mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                            GW_IsError = True
                        End If
                        Meldung = "Gewicht steht im Selektionsfeld: " & EigenMasse.ToString & " gefundene Buchungsmenge: " & Positionsmenge.ToString & vbCrLf
                        ' Example: unit weight 0.4 and booking quantity 5 give 2 before the
                        ' conversion.
                        EigenMasse = Positionsmenge * EigenMasse
                        Meldung += "Übernommenes Gewicht: " & EigenMasse.ToString

                        mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                    End If

                    ' The unit conversion is the same as in the export pass. Here Meldung is
                    ' assigned, not appended.
                    Select Case GewichtIn
                        Case "G"
                            EigenMasse = EigenMasse / 1000
                            Meldung = "Gewicht in Gramm - in KG umrechnen."
                        Case "KG"
                            Meldung = "Gewicht in KG - keine Umrechnung notwendig."
                        Case "T"
                            Meldung = "Gewicht in Tonnen - in KG umrechnen."
                            EigenMasse = EigenMasse * 1000
                    End Select
                    ' Example in grams: 5 × 400 g = 2000 g, then 2 kg, which rounds to 2.
                    EigenMasse = Math.Round(EigenMasse, 0)
                    Meldung += vbCrLf & "gerundetes Gewicht: " & EigenMasse.ToString
                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)
                    insertCommand.Parameters.AddWithValue("@eigenmasse", EigenMasse)

                    ' For the special setting the rounded total weight is sent. Otherwise the
                    ' unrounded booking quantity is sent.
                    Select Case besondereMasseinheit
                        ' EigenMasse is already rounded here, so the weight value is sent
                        ' unchanged.
                        Case "Mge der jew. Pos. in Stk * Gewicht"
                            Meldung = "Masseinheit: Mge der jew. Pos. in Stk * Gewicht --> " & EigenMasse.ToString
                            insertCommand.Parameters.AddWithValue("@masseinheit", EigenMasse)
                        Case Else
                            Meldung = "Masseinheit: " & besondereMasseinheit & " --> Besondere Masseinheit (Menge): " & Positionsmenge
                            ' Unlike the export pass, the quantity is sent without rounding, so a
                            ' booking quantity of 2.5 stays 2.5.
                            insertCommand.Parameters.AddWithValue("@masseinheit", Positionsmenge)
                    End Select
                    mdlAllgemein.Protokoll.WriteEntryProcedure(Meldung, ProtokollEbene.Oberste)

                    'Übernahme der Vorgangposition keine Prüfung der Artikel auf Meldepflicht
                    If Lizenz Then
                        ' With a licence every import position that passed the checks is inserted.
                        mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                        If Not mdlFBDatenbank.FBEQWP.Result Then
                            mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                            insertCommand.Dispose()
                            ' A failed Meldung insert goes to the error-row block. The Vorgang row
                            ' and the cancellation check are skipped for this position.
                            GoTo Abbruch_POSITION_INNER
                        End If
                        insertCommand.Dispose()
                    Else
                        ' Without a licence only the first 10 import positions are inserted. The
                        ' Vorgang row below is still written for the ones that are dropped.
                        If iPosNumImport < 10 Then
                            mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)

                            If Not mdlFBDatenbank.FBEQWP.Result Then
                                mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                                insertCommand.Dispose()
                                GoTo Abbruch_POSITION_INNER
                            End If
                            insertCommand.Dispose()
                        Else
                            insertCommand.Dispose()
                        End If
                        ' The counter grows for dropped positions as well, so once it reaches 10
                        ' it stays at 10 or more.
                        iPosNumImport += 1
                    End If

                    ' A Vorgang row is written for every inserted import position. A document with
                    ' several positions therefore gets several rows with the same Belegnr.
                    SQLBefehl = "Insert into Vorgang (Belegnr,LiEmpfaenger,ReEmpfaenger,ExportImport) values (@Belegnr,@Liempfaenger,@ReEmpfaenger,@EXPORTIMPORT);"
                    ' Besides the Meldung row, each import position also gets one header row in
                    ' Vorgang.
                    insertCommand = New FbCommand(SQLBefehl, FB_Tabellen)
                    insertCommand.Parameters.AddWithValue("@Belegnr", vVorgang)
                    ' The recipient is the main address's three names joined with " - " and cut to
                    ' 50 characters.
                    insertCommand.Parameters.AddWithValue("@LIEMPFAENGER", Microsoft.VisualBasic.Left(mdlAllgemein.StringNOTDBNull(BPAnschriften_Na1.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(BPAnschriften_Na2.Text, "") & " - " & mdlAllgemein.StringNOTDBNull(BPAnschriften_Na3.Text, ""), 50))

                    ' Import rows have no invoice recipient, so an empty text is stored.
                    insertCommand.Parameters.AddWithValue("@REEMPFAENGER", "")
                    insertCommand.Parameters.AddWithValue("@EXPORTIMPORT", "IMPORT")

                    ' A failure of this insert goes to the label. An error row follows only if a
                    ' flag is set, for example for a zero weight.
                    mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                    If Not mdlFBDatenbank.FBEQWP.Result Then
                        mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                        insertCommand.Dispose()
                        GoTo Abbruch_POSITION_INNER
                    End If
                    insertCommand.Dispose()
                    ' Cancellation is also checked after each inserted import position. Skipped
                    ' positions jump past this check.
                    If worker.CancellationPending Then
                        e.Cancel = True
                        Exit Sub
                    End If

Abbruch_POSITION_INNER:
                    ' This label is also reached by every skip above. The flags are reset for each
                    ' record, so only errors of this position are written.
                    If IMFehlerUsprReg Or IMFehlerUsprLand Or GW_IsError Or YNFehlerWarennum Then
                        ' Positions whose number is 99999999 get no error row, whichever flag is
                        ' set.
                        If warennr <> "99999999" Then
                            SQLBefehl = "insert into artikelfehler (Artnr,Warennr,Ursprungsregion,Ursprungsland,Gewicht,Vorgang) values "
                            SQLBefehl += "(@Artnr,@Warennr,@Ursprungsregion,@Ursprungsland,@Gewicht,@Vorgang);"
                            ' The error row is built exactly as in the export pass, with each flag
                            ' stored as 1 or 0.
                            insertCommand = New FbCommand(SQLBefehl, FB_Tabellen)
                            insertCommand.Parameters.AddWithValue("@artnr", LocFehlerEintrag)

                            If YNFehlerWarennum Then
                                insertCommand.Parameters.AddWithValue("@Warennr", 1)
                            Else
                                insertCommand.Parameters.AddWithValue("@Warennr", 0)
                            End If
                            If IMFehlerUsprReg Then
                                insertCommand.Parameters.AddWithValue("@Ursprungsregion", 1)
                            Else
                                insertCommand.Parameters.AddWithValue("@Ursprungsregion", 0)
                            End If
                            If IMFehlerUsprLand Then
                                insertCommand.Parameters.AddWithValue("@Ursprungsland", 1)
                            Else
                                insertCommand.Parameters.AddWithValue("@Ursprungsland", 0)
                            End If
                            If GW_IsError Then
                                insertCommand.Parameters.AddWithValue("@Gewicht", 1)
                            Else
                                insertCommand.Parameters.AddWithValue("@Gewicht", 0)
                            End If
                            ' vVorgang is the history document number, which is set for every
                            ' record before any skip.
                            insertCommand.Parameters.AddWithValue("@Vorgang", vVorgang)

                            ' A failed error-row insert is only logged. Reading goes on with the
                            ' next record.
                            mdlFBDatenbank.FBEQWP = mdlFBDatenbank.FBExecuteQueryWithParameter(insertCommand)
                            If Not mdlFBDatenbank.FBEQWP.Result Then
                                mdlAllgemein.Protokoll.WriteErrorEntry("BGWAuswertung: " & mdlFBDatenbank.FBEQWP.Message)
                            End If
                            insertCommand.Dispose()
                        End If
                    End If

' Documents outside the filter jump here, straight to the next record, without any error row.
Abbruch_VORGANGARCHIV_INNER:
                    ' The next history record is read. The loop condition ends the day at the
                    ' first record with another date.
                    BPHistory.Next()
                Loop

                WorkerHelper.Art = BGWProgressArt.FORTSCHRITTSANZEIGE
                WorkerHelper.Counter = auswtag
                WorkerHelper.Rekordanzahl = Anzahl_Tage

                ' This report runs only on days with records and measures the day within the
                ' import pass. Example: day 12 of 30 gives 40 percent.
                worker.ReportProgress(CInt(auswtag * 100 / Anzahl_Tage), WorkerHelper)

                ' On days without records this check does not run. Cancellation then waits for a
                ' day that has records.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Each import day adds one overall step, so the import adds Anzahl_Tage steps, the +1
            ' slot in iMaxDatensaetze.
            iAnzahlVorgaenge += 1
            WorkerHelper.Art = BGWProgressArt.FORTSCHRITTSANZEIGE
            WorkerHelper.Counter = iAnzahlVorgaenge
            WorkerHelper.Rekordanzahl = iMaxDatensaetze
            worker.ReportProgress(CInt(iAnzahlVorgaenge * 100 / iMaxDatensaetze), WorkerHelper)
        Next auswtag

        ' Both passes always run. The unwanted direction is removed afterwards by deleting its
        ' rows from Meldung and Vorgang. Rows in artikelfehler are kept for both directions. When
        ' both flags or neither flag are set, nothing is deleted.
        If AuswertungExport And Not AuswertungImport Then
            ' The delete runs through FBExecuteSQLNonQuery, and its result is not checked here.
            SQLBefehl = "Delete from Meldung where Meldung.Verkehrsrichtung='IM';"
            mdlFBDatenbank.FBExecuteSQLNonQuery(SQLBefehl, Nothing)
            SQLBefehl = "Delete from Vorgang where Vorgang.ExportImport='IMPORT';"
            mdlFBDatenbank.FBExecuteSQLNonQuery(SQLBefehl, Nothing)
            mdlAllgemein.Protokoll.WriteEntry("Da nur EXPORT Meldungen gewünscht sind wurden die Import-Meldungen aus der Liste der zu meldenen Artikel entfernt.", ProtokollEbene.Oberste)

        ElseIf Not AuswertungExport And AuswertungImport Then
            ' The values EX and EXPORT must match the texts written by the export inserts above.
            SQLBefehl = "Delete from Meldung where Meldung.Verkehrsrichtung='EX';"
            mdlFBDatenbank.FBExecuteSQLNonQuery(SQLBefehl, Nothing)
            SQLBefehl = "Delete from Vorgang where Vorgang.ExportImport='EXPORT';"
            mdlFBDatenbank.FBExecuteSQLNonQuery(SQLBefehl, Nothing)
            mdlAllgemein.Protokoll.WriteEntry("Da nur IMPORT Meldungen gewünscht sind wurden die Export-Meldungen aus der Liste der zu meldenden Artikel entfernt.", ProtokollEbene.Oberste)

        End If

        ' The job always reports 100 as its result once it finishes without being cancelled.
        e.Result = 100

    End Sub

End Class
