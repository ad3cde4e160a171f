Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Formularfelder (EditBox, ComboBox, CheckBox, RadioButton der EntrySet Controls) speichern und
''' laden. Felder mit dem Tag "INDIREKT" werden vom Formular selbst gesetzt und bleiben außen vor.
''' </summary>
Module mdlPureComponents

    ''' <summary>
    ''' Nur Text-, Combo-, Check- und Radiofelder werden gespeichert, und nur solche ohne Tag "INDIREKT".
    ''' </summary>
    Friend Function Pure_Bindbar(ByVal Steuerelement As Control) As Boolean
        If TypeOf Steuerelement.Tag Is String AndAlso CStr(Steuerelement.Tag) = "INDIREKT" Then Return False
        Return TypeOf Steuerelement Is TextBox OrElse TypeOf Steuerelement Is ComboBox OrElse
               TypeOf Steuerelement Is CheckBox OrElse TypeOf Steuerelement Is RadioButton
    End Function

    ''' <summary>
    ''' Spaltenname eines Feldes: der Name ohne Präfix, z.B. txtAusgabeOrdner -> AUSGABEORDNER,
    ''' ComboAuswertMonat -> AUSWERTMONAT. "" für Felder ohne Präfix oder die nicht gespeichert werden.
    ''' </summary>
    Friend Function Pure_Spaltenname(ByVal Steuerelement As Control) As String
        If Not Pure_Bindbar(Steuerelement) Then Return ""
        For Each Praefix As String In New String() {"txt", "Combo", "chk", "Rad"}
            If Steuerelement.Name.StartsWith(Praefix, StringComparison.OrdinalIgnoreCase) Then
                Return Mid(Steuerelement.Name, Praefix.Length + 1).ToUpper
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Wert eines Feldes: Check- und Radiofelder 1 oder 0, sonst der Text.
    ''' </summary>
    Friend Function Pure_Feldwert(ByVal Steuerelement As Control) As Object
        If TypeOf Steuerelement Is CheckBox Then Return CShort(IIf(CType(Steuerelement, CheckBox).Checked, 1, 0))
        If TypeOf Steuerelement Is RadioButton Then Return CShort(IIf(CType(Steuerelement, RadioButton).Checked, 1, 0))
        Return Steuerelement.Text
    End Function

    Friend Sub Pure_Feldwert_Setzen(ByVal Steuerelement As Control, ByVal Wert As Object)
        Dim Text As String = ""
        If Not IsDBNull(Wert) AndAlso Wert IsNot Nothing Then Text = Wert.ToString
        If TypeOf Steuerelement Is CheckBox Then
            CType(Steuerelement, CheckBox).Checked = (Val(Text) <> 0)
        ElseIf TypeOf Steuerelement Is RadioButton Then
            CType(Steuerelement, RadioButton).Checked = (Val(Text) <> 0)
        Else
            Steuerelement.Text = Text
        End If
    End Sub

    ''' <summary>
    ''' Liest die gespeicherten Felder des Formulars (Schlüssel: Formularname und Feldname) aus der
    ''' Tabelle und setzt sie in die Felder. Felder ohne gespeicherten Wert bleiben wie sie sind.
    ''' </summary>
    Public Function Pure_Formularfelder_Laden(ByVal Formular As Control, ByVal Tabelle As String, ByVal Transaktion As FbTransaction) As Boolean
        Dim Werte As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Try
            Using Befehl As New FbCommand("SELECT FELDNAME, WERT FROM " & Tabelle & " WHERE FORMULAR = @FORMULAR", FB_Tabellen, Transaktion)
                Befehl.Parameters.AddWithValue("@FORMULAR", Formular.Name)
                Using Leser As FbDataReader = Befehl.ExecuteReader()
                    While Leser.Read()
                        Werte(Leser.GetString(0)) = Leser.GetValue(1)
                    End While
                End Using
            End Using
        Catch ex As Exception
            Protokoll.WriteErrorEntry("Pure_Formularfelder_Laden: " & Formular.Name & " - " & ex.Message)
            Return False
        End Try
        For Each Steuerelement As Control In AllControls(Formular)
            If Pure_Bindbar(Steuerelement) AndAlso Werte.ContainsKey(Steuerelement.Name) Then
                Pure_Feldwert_Setzen(Steuerelement, Werte(Steuerelement.Name))
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Schreibt jedes Feld des Formulars als eigenen Datensatz (Formularname, Feldname, Wert).
    ''' </summary>
    Public Function Pure_Formularfelder_Schreiben(ByVal Formular As Control, ByVal Tabelle As String, ByVal Transaktion As FbTransaction) As Boolean
        Dim SQLBefehl As String = "UPDATE OR INSERT INTO " & Tabelle & " (FORMULAR, FELDNAME, WERT) VALUES (@FORMULAR, @FELDNAME, @WERT) MATCHING (FORMULAR, FELDNAME)"
        Try
            For Each Steuerelement As Control In AllControls(Formular)
                If Pure_Bindbar(Steuerelement) AndAlso Steuerelement.Name <> "" Then
                    Using Befehl As New FbCommand(SQLBefehl, FB_Tabellen, Transaktion)
                        Befehl.Parameters.AddWithValue("@FORMULAR", Formular.Name)
                        Befehl.Parameters.AddWithValue("@FELDNAME", Steuerelement.Name)
                        Befehl.Parameters.AddWithValue("@WERT", Pure_Feldwert(Steuerelement).ToString)
                        Befehl.ExecuteNonQuery()
                    End Using
                End If
            Next
        Catch ex As Exception
            Protokoll.WriteErrorEntry("Pure_Formularfelder_Schreiben: " & Formular.Name & " - " & ex.Message)
            Return False
        End Try
        Return True
    End Function

End Module
