' Loads the stored parameter record into mostly hidden text boxes and gives the user combo boxes
' and radio buttons as the editors for those values. The flow is: bind the record, fill every
' combo list, then let Comboseleintragen select the combo entries that match the text box values.
' After that the event handlers are attached. From then on, SelIndexChanged copies the code part
' of a chosen entry back into the text box named "txt" plus the combo's suffix, and the radio
' Click handlers write fixed procedure codes. The text boxes hold the stored values; the combos
' only display and pick them. Because the handlers are attached last, selections made during
' loading never write back.
Partial Public Class frmOptionen
    Inherits System.Windows.Forms.Form

    Private Sub frmOptionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SelText As String = ""
        Dim Leer As String = "-----"
        Dim Geschaeftsart As New List(Of String)
        Dim Geschaeft As String = ""
        Cursor.Current = Cursors.WaitCursor
        ' Binding runs first so the text boxes already hold the stored codes when
        ' Comboseleintragen reads them further down.
        Datenbindung_Herstellen_Pure(Me, "BPPARAMETER", 1, Nothing)
        Dim dx As DictionaryEntry
        ' Outside the IDE the backing text boxes are shrunk to zero size, so only the combos and
        ' radios are visible. The boxes still carry the bound values.
        If IsIde() = False Then
            txtArtSelStatWarNr.Size = New System.Drawing.Size(0, 0)
            txtArtSelULand.Size = New System.Drawing.Size(0, 0)
            txtArtSelURegion.Size = New System.Drawing.Size(0, 0)
            txtVorgangart1.Size = New System.Drawing.Size(0, 0)
            txtVorgangart2.Size = New System.Drawing.Size(0, 0)
            txtVorgangart3.Size = New System.Drawing.Size(0, 0)
            txtVorgangart4.Size = New System.Drawing.Size(0, 0)
            txtMeldeverfahrenExport.Size = New System.Drawing.Size(0, 0)
            txtMeldeverfahrenImport.Size = New System.Drawing.Size(0, 0)
            txtArtGewStehtIn.Size = New System.Drawing.Size(0, 0)
        End If
        ' Each list is cleared first so the placeholder ends up at index 0. Picking "-----" later
        ' stores an empty string: InStr finds "-" at position 1, so Left takes 0 characters.
        ComboArtSelStatWarNr.Items.Clear()
        ComboArtSelULand.Items.Clear()
        ComboArtSelURegion.Items.Clear()
        ComboI_Bundesland.Items.Clear()
        ComboArtGewStehtIn.Items.Clear()
        ComboArtSelStatWarNr.Items.Add(Leer)
        ComboArtSelULand.Items.Add(Leer)
        ComboArtSelURegion.Items.Add(Leer)
        ComboI_Bundesland.Items.Add(Leer)
        ' The weight combo's first entry starts with "Gew". Both SelIndexChanged and
        ' Comboseleintragen treat an entry starting with GEW as the fixed value GEWICHTINARTIKEL
        ' instead of a SEL field.
        ComboArtGewStehtIn.Items.Add("Gewicht beim Artikel")
        For Each dx In BPSelFeldArtikel
            ' BPSelFeld is reassigned on every pass, so after the loop it holds the last article
            ' field enumerated.
            BPSelFeld = dx.Value
            ' Pads the number to four characters, so SelNumber 7 gives "SEL7" plus three spaces,
            ' then " - info - type". Cutting at the first hyphen and trimming gives "SEL7" back.
            ' Matching with "SEL7 " also avoids picking "SEL70 - ...".
            SelText = "SEL" & BPSelFeld.SelNumber & Space(4 - Len(BPSelFeld.SelNumber.ToString())) & " - " & BPSelFeld.Fieldinfo & " - " & BPSelFeld.Fieldtype
            ComboArtSelStatWarNr.Items.Add(SelText)
            ComboArtSelULand.Items.Add(SelText)
            ComboArtSelURegion.Items.Add(SelText)
            ComboArtGewStehtIn.Items.Add(SelText)
        Next
        ' The two-digit prefix is the code. This combo is not handled by Comboseleintragen and
        ' gets its selection from the second binding call.
        ComboI_Bundesland.Items.Add("01 Schleswig-Holstein")
        ComboI_Bundesland.Items.Add("02 Hamburg")
        ComboI_Bundesland.Items.Add("03 Niedersachsen")
        ComboI_Bundesland.Items.Add("04 Bremen")
        ComboI_Bundesland.Items.Add("05 Nordrhein-Westfalen")
        ComboI_Bundesland.Items.Add("06 Hessen")
        ComboI_Bundesland.Items.Add("07 Rheinland-Pfalz")
        ComboI_Bundesland.Items.Add("08 Baden-Württemberg")
        ComboI_Bundesland.Items.Add("09 Bayern")
        ComboI_Bundesland.Items.Add("10 Saarland")
        ComboI_Bundesland.Items.Add("11 Berlin")
        ComboI_Bundesland.Items.Add("12 Brandenburg")
        ComboI_Bundesland.Items.Add("13 Mecklenburg-Vorpommern")
        ComboI_Bundesland.Items.Add("14 Sachsen")
        ComboI_Bundesland.Items.Add("15 Sachsen-Anhalt")
        ComboI_Bundesland.Items.Add("16 Thüringen")
        ' Walks the record set from First until Eof. On each step, BPVorgangarten_Nr and
        ' BPVorgangarten_Bez are read as the set advances, and one "Nr - Bez" entry is built for
        ' each of the four combos.
        BPVorgangarten.First()
        Do Until BPVorgangarten.Eof
            ComboVorgangart1.Items.Add(StringNOTDBNull(BPVorgangarten_Nr.Text, "") & " - " & StringNOTDBNull(BPVorgangarten_Bez.Text, ""))
            ComboVorgangart2.Items.Add(StringNOTDBNull(BPVorgangarten_Nr.Text, "") & " - " & StringNOTDBNull(BPVorgangarten_Bez.Text, ""))
            ComboVorgangart3.Items.Add(StringNOTDBNull(BPVorgangarten_Nr.Text, "") & " - " & StringNOTDBNull(BPVorgangarten_Bez.Text, ""))
            ComboVorgangart4.Items.Add(StringNOTDBNull(BPVorgangarten_Nr.Text, "") & " - " & StringNOTDBNull(BPVorgangarten_Bez.Text, ""))
            BPVorgangarten.Next()
        Loop
        ' Must run after all the SEL and Vorgangart lists are filled and before the handlers are
        ' attached. Otherwise the matching finds nothing, or the selections write back.
        Comboseleintragen()
        ' Mirrors the stored export code into the radio group. An empty or unknown code leaves the
        ' radios and the label's enabled state as designed.
        Select Case txtMeldeverfahrenExport.Text
            Case "INFOBLATT"
                RadExportInfoblatt.Checked = True
                RadExportLiefland.Checked = False
                RadExportRechLand.Checked = False
                lblInfoblattbezeichnung.Enabled = True
            Case "LIEFLAND"
                RadExportInfoblatt.Checked = False
                RadExportLiefland.Checked = True
                RadExportRechLand.Checked = False
                lblInfoblattbezeichnung.Enabled = False
            Case "RECHLAND"
                RadExportInfoblatt.Checked = False
                RadExportLiefland.Checked = False
                RadExportRechLand.Checked = True
                lblInfoblattbezeichnung.Enabled = False
        End Select
        ' Only LIEFLAND is recognised for import; any other value leaves that radio unchecked.
        Select Case txtMeldeverfahrenImport.Text
            Case "LIEFLAND"
                RadImportLiefland.Checked = True
        End Select


        'Geschäftsarten aufbauen

        Geschaeftsart.Clear()
        ' The leading two digits are the code. These four combos get their selection only from the
        ' second binding call, not from Comboseleintragen or SelIndexChanged.
        Geschaeftsart.Add("11 Endgültiger Kauf/Verkauf")
        Geschaeftsart.Add("12 Ansichts- oder Probesendungen, Sendungen mit Rückgaberecht und Kommissionsgeschäfte (einschließlich Konsignationslager)")
        Geschaeftsart.Add("13 Kompensationsgeschäfte (Tauschhandel)")
        Geschaeftsart.Add("14 Verkauf an Privatpersonen")
        Geschaeftsart.Add("15 Finanzierungsleasing (Mietkauf)")
        Geschaeftsart.Add("21 Rücksendung von Waren")
        Geschaeftsart.Add("22 Ersatz für zurückgesandte Waren")
        Geschaeftsart.Add("23 Ersatz (z.B. wegen Garantie) für nicht zurückgesandte Waren")
        Geschaeftsart.Add("31 Warenlieferungen im Rahmen von durch die Europäische Gemeinschaft ganz oder teilweise finanzierten Hilfsprogrammen")
        Geschaeftsart.Add("32 andere Hilfslieferungen öffentlicher Stellen")
        Geschaeftsart.Add("33 sonstige Hilfslieferungen (von Privaten oder von nicht öffentlichen Stellen)")
        Geschaeftsart.Add("34 sonstige Geschäfte")
        Geschaeftsart.Add("41 Warensendung zur Lohnveredelung, ausgenommen die unter den Schlüsselnummern 71 und 72 zu erfassenden Warensendungen")
        Geschaeftsart.Add("51 Warensendung nach Lohnveredelung, ausgenommen die unter den Schlüsselnummern 71 und 72 zu erfassenden Warensendungen")
        Geschaeftsart.Add("63 Warensendungen zur Reparatur und Wartung gegen Entgelt")
        Geschaeftsart.Add("64 Warensendungen zur Reparatur und Wartung ohne Entgelt")
        Geschaeftsart.Add("65 Warensendungen nach Reparatur und Wartung gegen Entgelt")
        Geschaeftsart.Add("66 Warensendungen nach Reparatur und Wartung ohne Entgelt")
        Geschaeftsart.Add("71 für militärische Zwecke")
        Geschaeftsart.Add("72 für zivile Zwecke (z.B. Airbus, ausgenommen die unter Schlüsselnummer 11 bis 15 zu erfassenden Geschäfte)")
        Geschaeftsart.Add("81 Lieferungen von Baumaterial und Ausrüstungen im Rahmen von Bau- und Anlagebauarbeiten als Teil eines Generalvertrags")
        Geschaeftsart.Add("93 vorübergehende Warenverkehre über 24 Monate (z.B: Mietkauf ider Operate-Leasing), ausgenommen die unter den Schlüsselnummern")
        Geschaeftsart.Add("99 nicht anderweitig erfasst")



        ' The same list is appended to all four business-type combos, so their indexes line up.
        For Each Geschaeft In Geschaeftsart
            ComboGeschaeftsart1.Items.Add(Geschaeft)
            ComboGeschaeftsart2.Items.Add(Geschaeft)
            ComboGeschaeftsart3.Items.Add(Geschaeft)
            ComboGeschaeftsart4.Items.Add(Geschaeft)
        Next


        ' Fills the info-sheet combo from the client's records as "KUBEZ - Bez", in the same
        ' First/Next/Eof pattern as the Vorgangart loop.
        BPMandant_VIBl.First()
        ComboInfoblattbezeichnung.Items.Clear()
        Do Until BPMandant_VIBl.Eof
            ComboInfoblattbezeichnung.Items.Add(StringNOTDBNull(BPMandant_VIBL_KUBEZ.Text, "") & " - " & StringNOTDBNull(BPMandant_VIBl_Bez.Text, ""))
            BPMandant_VIBl.Next()
        Loop

        ' The combos bound directly (Bundesland, Geschäftsarten, Infoblatt) can show their stored entry
        ' only once their lists are filled, so the binding is applied once more.
        Datenbindung_Herstellen_Pure(Me, "BPPARAMETER", 1, Nothing)

        ' Attached only after the selections above are in place, so loading does not overwrite the
        ' bound text boxes.
        AddHandler ComboArtSelStatWarNr.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboI_Bundesland.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboArtSelULand.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboArtSelURegion.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboArtGewStehtIn.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboVorgangart1.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboVorgangart2.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboVorgangart3.SelectedIndexChanged, AddressOf SelIndexChanged
        AddHandler ComboVorgangart4.SelectedIndexChanged, AddressOf SelIndexChanged

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Finds the backing text box by name: Mid from position 6 drops the five letters "Combo". For
    ''' example, ComboVorgangart1 gives "VORGANGART1", which is matched case-insensitively against
    ''' "TXTVORGANGART1". It then stores the part of the selected text before the first hyphen,
    ''' trimmed. If the text has no hyphen, Left gets length -1 and throws, and the empty Catch
    ''' leaves the text box unchanged.
    ''' </summary>
    Private Sub SelIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cb As PureComponents.EntrySet.Controls.ComboBox = CType(sender, PureComponents.EntrySet.Controls.ComboBox)
        Dim SEL As String = Trim(Mid(cb.Name, 6)).ToUpper
        Dim TXT As String = "TXT" & SEL
        Dim ctl As Control
        ' Stops at the first control whose name matches. If none matches, nothing is written.
        For Each ctl In AllControls(Me)
            If ctl.Name.ToUpper = TXT.ToUpper Then
                CType(ctl, TextBox).Focus()
                If cb.Name.ToUpper = "COMBOARTGEWSTEHTIN" Then
                    ' The "Gewicht beim Artikel" entry stores the fixed code GEWICHTINARTIKEL
                    ' rather than the cut text "Gewicht beim Artikel".
                    If cb.Text.ToUpper.StartsWith("GEW") Then
                        CType(ctl, TextBox).Text = "GEWICHTINARTIKEL"
                        Exit For
                    Else
                        Try
                            CType(ctl, TextBox).Text = Trim(Microsoft.VisualBasic.Left(cb.Text, InStr(cb.Text, "-") - 1))
                        Catch ex As Exception
                        End Try
                        Exit For
                    End If

                Else
                    Try
                        CType(ctl, TextBox).Text = Trim(Microsoft.VisualBasic.Left(cb.Text, InStr(cb.Text, "-") - 1))
                    Catch ex As Exception
                    End Try
                    Exit For
                End If
            End If
        Next ctl
    End Sub

    ''' <summary>
    ''' Works in the opposite direction to SelIndexChanged: it selects the first entry whose code
    ''' matches the text box. If nothing matches, as with an empty text box, the combo keeps
    ''' whatever index it already had.
    ''' </summary>
    Public Sub Comboseleintragen()
        Dim i As Integer = 0
        For i = 0 To ComboArtSelStatWarNr.Items.Count - 1
            ' The trailing space makes the match exact on the code. "SEL1 " matches "SEL1    -
            ' ..." but not "SEL12   - ...".
            If ComboArtSelStatWarNr.Items.Item(i).ToString.StartsWith(Trim(txtArtSelStatWarNr.Text) & " ") Then
                ComboArtSelStatWarNr.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To ComboArtSelULand.Items.Count - 1
            If ComboArtSelULand.Items.Item(i).ToString.StartsWith(Trim(txtArtSelULand.Text) & " ") Then
                ComboArtSelULand.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To ComboArtSelURegion.Items.Count - 1
            If ComboArtSelURegion.Items.Item(i).ToString.StartsWith(Trim(txtArtSelURegion.Text) & " ") Then
                ComboArtSelURegion.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To ComboArtGewStehtIn.Items.Count - 1
            ' Every entry from the SEL loop begins with "SEL", so a GEW code can only match the
            ' first entry, "Gewicht beim Artikel".
            If txtArtGewStehtIn.Text.ToUpper.StartsWith("GEW") Then
                If ComboArtGewStehtIn.Items.Item(i).ToString.ToUpper.StartsWith("GEW") Then
                    ComboArtGewStehtIn.SelectedIndex = i
                    Exit For
                End If
            Else
                If ComboArtGewStehtIn.Items.Item(i).ToString.StartsWith(Trim(txtArtGewStehtIn.Text) & " ") Then
                    ComboArtGewStehtIn.SelectedIndex = i
                    Exit For
                End If
            End If
        Next
        For i = 0 To ComboVorgangart1.Items.Count - 1
            ' Compares the number before the first hyphen exactly, case-sensitive and without
            ' trimming the text box. For example, entry "5 - Versand" yields "5" and matches only
            ' a text box holding "5".
            If Trim(Microsoft.VisualBasic.Left(ComboVorgangart1.Items.Item(i).ToString, InStr(ComboVorgangart1.Items.Item(i).ToString, "-") - 1)) = txtVorgangart1.Text Then
                ComboVorgangart1.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To ComboVorgangart2.Items.Count - 1
            If Trim(Microsoft.VisualBasic.Left(ComboVorgangart2.Items.Item(i).ToString, InStr(ComboVorgangart2.Items.Item(i).ToString, "-") - 1)) = txtVorgangart2.Text Then
                ComboVorgangart2.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To ComboVorgangart3.Items.Count - 1
            If Trim(Microsoft.VisualBasic.Left(ComboVorgangart3.Items.Item(i).ToString, InStr(ComboVorgangart3.Items.Item(i).ToString, "-") - 1)) = txtVorgangart3.Text Then
                ComboVorgangart3.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To ComboVorgangart4.Items.Count - 1
            If Trim(Microsoft.VisualBasic.Left(ComboVorgangart4.Items.Item(i).ToString, InStr(ComboVorgangart4.Items.Item(i).ToString, "-") - 1)) = txtVorgangart4.Text Then
                ComboVorgangart4.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Click handlers write the code that the Load routine maps back to these radios. The
    ''' info-sheet label is enabled only for INFOBLATT.
    ''' </summary>
    Private Sub RadExportInfoblatt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadExportInfoblatt.Click
        txtMeldeverfahrenExport.Text = "INFOBLATT"
        lblInfoblattbezeichnung.Enabled = True
    End Sub

    Private Sub RadExportLiefland_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadExportLiefland.Click
        txtMeldeverfahrenExport.Text = "LIEFLAND"
        lblInfoblattbezeichnung.Enabled = False
    End Sub

    ''' <summary>
    ''' Import has just this one procedure, so its code is always LIEFLAND once clicked.
    ''' </summary>
    Private Sub RadImportLiefland_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadImportLiefland.Click
        txtMeldeverfahrenImport.Text = "LIEFLAND"
    End Sub

    Private Sub RadExportRechLand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadExportRechLand.Click
        txtMeldeverfahrenExport.Text = "RECHLAND"
        lblInfoblattbezeichnung.Enabled = False
    End Sub
End Class
