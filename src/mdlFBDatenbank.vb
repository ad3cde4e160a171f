Imports FirebirdSql.Data.FirebirdClient
Imports FirebirdSql.Data.Isql

''' <summary>
''' Zugriff auf die Firebird Datenbank des Programms (Embedded oder Server, siehe
''' mdlSahne.FB_Database_Connectionstring), die Pflege der Tabellenfelder und die Bindung der
''' Formularfelder an ihre Spalten.
''' </summary>
Module mdlFBDatenbank

    Public FBcsb As FbConnectionStringBuilder
    Public FBserver As String = ""
    Public FB_Tabellen As FbConnection          'Die offene Verbindung, auf der die Formulare ihre FbCommands aufbauen.
    Public FBDataset As New DataSet
    Public FBDataAdapter(999) As FbDataAdapter  'Der Adapter, der die Tabelle mit der Nummer n gefüllt hat.

    Public Structure FBEQWPStruct
        Dim Result As Boolean
        Dim Message As String
    End Structure
    Public FBEQWP As FBEQWPStruct

    Public Enum FBFeldtypen
        TEXT
        [BOOLEAN]
    End Enum

    Public Structure FBDasiScriptStruct
        Dim Datenbankdateiname As String
        Dim ProgrammName As String
    End Structure

    ''' <summary>
    ''' Pfade werden im Programm mit "\" gebildet. Firebird nimmt sie wörtlich, deswegen wird hier
    ''' das Trennzeichen des Systems eingesetzt (unter Windows bleibt der Pfad wie er ist).
    ''' </summary>
    Friend Function FBPfad(ByVal Pfad As String) As String
        Return Pfad.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    ''' <summary>
    ''' Öffnet FB_Tabellen. Gibt es die Embedded Datenbank noch nicht (Firebird kann die Datei nicht
    ''' öffnen), wird sie angelegt und das Schema aus Datenbank\Sahne.sql eingespielt.
    ''' </summary>
    Public Function FBConnectToDatabase(ByVal Connectionstring As String) As Boolean
        Dim csb As New FbConnectionStringBuilder(Connectionstring)
        If csb.ServerType = FbServerType.Embedded Then
            csb.Database = FBPfad(csb.Database)
            ' Debians Firebird 3 erreicht die Embedded Engine über libfbclient.
            If IO.Path.DirectorySeparatorChar <> "\"c AndAlso csb.ClientLibrary = "fbembed" Then csb.ClientLibrary = "libfbclient.so.2"
        End If
        FBcsb = csb
        Try
            FB_Tabellen = New FbConnection(csb.ToString())
            FB_Tabellen.Open()
            Protokoll.WriteEntry("FBConnectToDatabase: Datenbank geöffnet: " & csb.Database, ProtokollEbene.Oberste)
            Return True
        Catch ex As FbException When csb.ServerType = FbServerType.Embedded AndAlso ex.Errors.Cast(Of FbError).Any(Function(f) f.Number = 335544734)
            ' isc_io_open_err: die Datei lässt sich nicht öffnen (eine gesperrte Datenbank gibt einen anderen Fehler).
            Protokoll.WriteEntry("FBConnectToDatabase: Datenbank " & csb.Database & " wird angelegt (" & ex.Message & ")", ProtokollEbene.Oberste)
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBConnectToDatabase: " & csb.Database & " - " & ex.Message)
            Return False
        End Try
        Dim Angelegt As Boolean = False
        Try
            Dim Skript As New FbScript(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Datenbank", "Sahne.sql")))
            Skript.Parse()
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(csb.Database))
            FbConnection.CreateDatabase(csb.ToString(), 16384, True, False)
            Angelegt = True
            FB_Tabellen = New FbConnection(csb.ToString())
            FB_Tabellen.Open()
            Dim Ausfuehrung As New FbBatchExecution(FB_Tabellen)
            Ausfuehrung.AppendSqlStatements(Skript)
            Ausfuehrung.Execute(True)
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBConnectToDatabase: Anlegen der Datenbank " & csb.Database & " - " & ex.Message)
            ' Eine halb angelegte Datenbank wird wieder entfernt, damit der nächste Start neu anlegt.
            If Angelegt Then
                FB_Tabellen.Close()
                FbConnection.DropDatabase(csb.ToString())
            End If
            Return False
        End Try
    End Function

    Private Function FBBefehl(ByVal SQL As String, ByVal Verbindung As FbConnection, ByVal Transaktion As FbTransaction) As FbCommand
        If Verbindung Is Nothing Then Verbindung = FB_Tabellen
        Return New FbCommand(SQL, Verbindung, Transaktion)
    End Function

    ''' <summary>
    ''' Füllt FBDataset.Tables(Tabelle) neu: mit SQL, oder ohne SQL mit der ganzen Tabelle (Filter
    ''' und Sortierung optional). Der Adapter bleibt als FBDataAdapter(AdapterNr) erhalten.
    ''' </summary>
    Public Function FBFillDataset(ByVal Tabelle As String, ByVal AdapterNr As Integer, Optional ByVal Filter As String = "",
                                  Optional ByVal SQL As String = "", Optional ByVal Sortierung As String = "",
                                  Optional ByVal Verbindung As FbConnection = Nothing, Optional ByVal Transaktion As FbTransaction = Nothing) As Boolean
        If SQL.Trim = "" Then
            SQL = "SELECT * FROM " & Tabelle.Trim
            If Filter <> "" Then SQL &= " WHERE " & Filter
            If Sortierung <> "" Then SQL &= " ORDER BY " & Sortierung
        End If
        If FBDataset.Tables.Contains(Tabelle) Then FBDataset.Tables.Remove(Tabelle)
        Try
            FBDataAdapter(AdapterNr) = New FbDataAdapter(FBBefehl(SQL, Verbindung, Transaktion))
            FBDataAdapter(AdapterNr).Fill(FBDataset, Tabelle)
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBFillDataset: " & SQL & " - " & ex.Message)
            If Not FBDataset.Tables.Contains(Tabelle) Then FBDataset.Tables.Add(Tabelle)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ein Feld aus dem Datensatz mit der ID; bei ID 0 aus dem ersten Datensatz der Tabelle.
    ''' Nothing, wenn es keinen gibt oder die Abfrage scheitert.
    ''' </summary>
    Private Function FBGetDataSQLWert(ByVal Feld As String, ByVal Tabelle As String, ByVal ID As Long, ByVal Transaktion As FbTransaction) As Object
        Dim SQL As String = "SELECT FIRST 1 " & Feld & " FROM " & Tabelle
        If ID <> 0 Then SQL &= " WHERE ID = @ID"
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Nothing, Transaktion)
                If ID <> 0 Then Befehl.Parameters.AddWithValue("@ID", ID)
                Return Befehl.ExecuteScalar()
            End Using
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBGetDataSQL: " & SQL & " - " & ex.Message)
            Return Nothing
        End Try
    End Function

    Public Function FBGetDataSQLString(ByVal Feld As String, ByVal Tabelle As String, ByVal ID As Long, Optional ByVal Transaktion As FbTransaction = Nothing) As String
        Dim Wert As Object = FBGetDataSQLWert(Feld, Tabelle, ID, Transaktion)
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return ""
        Return Wert.ToString
    End Function

    Public Function FBGetDataSQLInteger(ByVal Feld As String, ByVal Tabelle As String, ByVal ID As Long, Optional ByVal Transaktion As FbTransaction = Nothing) As Integer
        Return CInt(Val(FBGetDataSQLString(Feld, Tabelle, ID, Transaktion)))
    End Function

    Public Function FBGetDataSQLBoolean(ByVal Feld As String, ByVal Tabelle As String, ByVal ID As Long, Optional ByVal Transaktion As FbTransaction = Nothing) As Boolean
        Return Val(FBGetDataSQLString(Feld, Tabelle, ID, Transaktion)) <> 0
    End Function

    ''' <summary>
    ''' Anzahl der Datensätze (mit Bedingung: nur die passenden); 0, wenn die Abfrage scheitert.
    ''' </summary>
    Public Function FBGetRecordcount(ByVal Tabelle As String, Optional ByVal Bedingung As String = "", Optional ByVal Verbindung As FbConnection = Nothing) As Integer
        Dim SQL As String = "SELECT COUNT(*) FROM " & Tabelle.Trim
        If Bedingung <> "" Then SQL &= " WHERE " & Bedingung
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Verbindung, Nothing)
                Return CInt(Befehl.ExecuteScalar())
            End Using
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBGetRecordcount: " & SQL & " - " & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Der erste Wert der Abfrage; Nothing, wenn es keinen gibt oder die Abfrage scheitert.
    ''' </summary>
    Private Function FBGetScalar(ByVal SQL As String, ByVal Transaktion As FbTransaction) As Object
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Nothing, Transaktion)
                Return Befehl.ExecuteScalar()
            End Using
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBGetScalar: " & SQL & " - " & ex.Message)
            Return Nothing
        End Try
    End Function

    Public Function FBGetIDVALUE(ByVal SQL As String, ByVal Transaktion As FbTransaction) As Long
        Dim Wert As Object = FBGetScalar(SQL, Transaktion)
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return 0
        Return CLng(Wert)
    End Function

    Public Function FBGetOneStringValue(ByVal SQL As String, ByVal Vorgabe As String, ByVal Transaktion As FbTransaction) As String
        Dim Wert As Object = FBGetScalar(SQL, Transaktion)
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return Vorgabe
        Return Wert.ToString
    End Function

    ''' <summary>
    ''' Führt einen SQL Befehl aus; Fehler werden protokolliert und geben False.
    ''' </summary>
    Public Function FBExecuteSQLNonQuery(ByVal SQL As String, Optional ByVal Verbindung As FbConnection = Nothing) As Boolean
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Verbindung, Nothing)
                Befehl.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBExecuteSQLNonQuery: " & SQL & " - " & ex.Message)
            Return False
        End Try
    End Function

    Public Function FBDeleteTableContent(ByVal Tabelle As String) As Boolean
        Return FBExecuteSQLNonQuery("DELETE FROM " & Tabelle)
    End Function

    ''' <summary>
    ''' Führt den fertig parametrierten Befehl aus: Result True, oder False mit der Fehlermeldung.
    ''' </summary>
    Public Function FBExecuteQueryWithParameter(ByVal Befehl As FbCommand) As FBEQWPStruct
        Dim Ergebnis As FBEQWPStruct
        Try
            Befehl.ExecuteNonQuery()
            Ergebnis.Result = True
            Ergebnis.Message = ""
        Catch ex As Exception
            Ergebnis.Result = False
            Ergebnis.Message = ex.Message
        End Try
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Länge eines Textfeldes in Zeichen (bei anderen Typen die Bytes); 0, wenn es das Feld nicht gibt.
    ''' </summary>
    Public Function FBFeldgroesse(ByVal Tabelle As String, ByVal Feld As String, ByVal Transaktion As FbTransaction) As Integer
        Dim SQL As String = "SELECT COALESCE(F.RDB$CHARACTER_LENGTH, F.RDB$FIELD_LENGTH) FROM RDB$RELATION_FIELDS R " &
                            "JOIN RDB$FIELDS F ON F.RDB$FIELD_NAME = R.RDB$FIELD_SOURCE " &
                            "WHERE R.RDB$RELATION_NAME = @TABELLE AND R.RDB$FIELD_NAME = @FELD"
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Nothing, Transaktion)
                Befehl.Parameters.AddWithValue("@TABELLE", Tabelle.ToUpper)
                Befehl.Parameters.AddWithValue("@FELD", Feld.ToUpper)
                Dim Wert As Object = Befehl.ExecuteScalar()
                If Wert Is Nothing OrElse IsDBNull(Wert) Then Return 0
                Return CInt(Wert)
            End Using
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBFeldgroesse: " & Tabelle & "." & Feld & " - " & ex.Message)
            Return 0
        End Try
    End Function

    Public Function FBFeldgroesse_Aendern(ByVal Tabelle As String, ByVal Feld As String, ByVal Groesse As Integer) As Boolean
        Protokoll.WriteEntry("FBFeldgroesse_Aendern: " & Tabelle & "." & Feld & " auf " & Groesse & " Zeichen", ProtokollEbene.Oberste)
        Return FBExecuteSQLNonQuery("ALTER TABLE " & Tabelle & " ALTER COLUMN " & Feld & " TYPE VARCHAR(" & Groesse & ")")
    End Function

    ''' <summary>
    ''' Legt das Feld an, wenn es noch fehlt (TEXT als VARCHAR(Groesse), BOOLEAN als SMALLINT 0/1).
    ''' True, wenn das Feld danach da ist.
    ''' </summary>
    Public Function FBCreateTableField(ByVal Tabelle As String, ByVal Feld As String, ByVal Feldtyp As FBFeldtypen, ByVal NullErlaubt As Boolean,
                                       ByVal Groesse As Integer, ByVal Indiziert As Boolean, ByVal Transaktion As FbTransaction) As Boolean
        If FBFeldgroesse(Tabelle, Feld, Transaktion) > 0 Then Return True
        Dim SQL As String = "ALTER TABLE " & Tabelle & " ADD " & Feld
        If Feldtyp = FBFeldtypen.TEXT Then
            SQL &= " VARCHAR(" & Groesse & ")" & IIf(NullErlaubt, "", " DEFAULT '' NOT NULL")
        Else
            SQL &= " SMALLINT" & IIf(NullErlaubt, "", " DEFAULT 0 NOT NULL")
        End If
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Nothing, Transaktion)
                Befehl.ExecuteNonQuery()
            End Using
            If Indiziert Then
                Using Befehl As FbCommand = FBBefehl("CREATE INDEX " & Left("IX_" & Tabelle & "_" & Feld, 31) & " ON " & Tabelle & " (" & Feld & ")", Nothing, Transaktion)
                    Befehl.ExecuteNonQuery()
                End Using
            End If
            Protokoll.WriteEntry("FBCreateTableField: " & SQL, ProtokollEbene.Oberste)
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBCreateTableField: " & SQL & " - " & ex.Message)
        End Try
        Return FBFeldgroesse(Tabelle, Feld, Transaktion) > 0
    End Function

    ''' <summary>
    ''' Setzt den Wert in allen Datensätzen, in denen das Feld leer ist.
    ''' </summary>
    Public Function FBInitField(ByVal Tabelle As String, ByVal Feld As String, ByVal Feldtyp As FBFeldtypen, ByVal Wert As String, ByVal Transaktion As FbTransaction) As Boolean
        Dim SQL As String = "UPDATE " & Tabelle & " SET " & Feld & " = @WERT WHERE " & Feld & " IS NULL"
        If Feldtyp = FBFeldtypen.TEXT Then SQL &= " OR " & Feld & " = ''"
        Try
            Using Befehl As FbCommand = FBBefehl(SQL, Nothing, Transaktion)
                If Feldtyp = FBFeldtypen.TEXT Then
                    Befehl.Parameters.AddWithValue("@WERT", Wert)
                Else
                    Befehl.Parameters.AddWithValue("@WERT", CShort(Val(Wert)))
                End If
                Befehl.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBInitField: " & SQL & " - " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Schreibt das Sicherungsskript (gbak) der Programmdatenbank in den Datenordner des Programms;
    ''' die Sicherung landet im Unterordner Datensicherung.
    ''' </summary>
    Public Function FBDaSiScript_erstellen(ByVal DaSi As FBDasiScriptStruct) As Boolean
        Dim Windows As Boolean = (IO.Path.DirectorySeparatorChar = "\"c)
        Dim Sicherungsordner As String = FBPfad(CommonAppDataFolder & "\Datensicherung")
        Dim Skriptdatei As String = FBPfad(CommonAppDataFolder & "\" & DaSi.ProgrammName & "_Datensicherung" & IIf(Windows, ".bat", ".sh"))
        Dim Quelle As String = FBcsb.Database
        If FBcsb.ServerType <> FbServerType.Embedded Then Quelle = FBcsb.DataSource & ":" & Quelle
        Dim Skript As String = IIf(Windows, "@echo off", "#!/bin/sh") & vbNewLine &
            "gbak -b -user " & FBcsb.UserID & " -password " & FBcsb.Password & " """ & Quelle & """ """ &
            IO.Path.Combine(Sicherungsordner, DaSi.Datenbankdateiname & ".FBK") & """" & vbNewLine
        Try
            IO.Directory.CreateDirectory(Sicherungsordner)
            IO.File.WriteAllText(Skriptdatei, Skript)
            Protokoll.WriteEntry("FBDaSiScript_erstellen: " & Skriptdatei, ProtokollEbene.Oberste)
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBDaSiScript_erstellen: " & Skriptdatei & " - " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Füllt jedes Feld des Formulars (auch verschachtelte) aus der Spalte, die sein Name ohne
    ''' Präfix nennt (txtAusgabeOrdner -> AUSGABEORDNER). Felder mit Tag "INDIREKT" und Felder ohne
    ''' Spalte bleiben wie sie sind.
    ''' </summary>
    Public Function Datenbindung_Herstellen_Pure(ByVal Formular As Control, ByVal Tabelle As String, ByVal ID As Long, ByVal Transaktion As FbTransaction) As Boolean
        Dim Daten As New DataTable
        Try
            Using Adapter As New FbDataAdapter(FBBefehl("SELECT * FROM " & Tabelle & " WHERE ID = @ID", Nothing, Transaktion))
                Adapter.SelectCommand.Parameters.AddWithValue("@ID", ID)
                Adapter.Fill(Daten)
            End Using
        Catch ex As Exception
            Protokoll.WriteErrorEntry("Datenbindung_Herstellen_Pure: " & Tabelle & " - " & ex.Message)
            Return False
        End Try
        If Daten.Rows.Count = 0 Then Return False
        For Each Steuerelement As Control In AllControls(Formular)
            Dim Spalte As String = Pure_Spaltenname(Steuerelement)
            If Spalte <> "" AndAlso Daten.Columns.Contains(Spalte) Then
                Pure_Feldwert_Setzen(Steuerelement, Daten.Rows(0)(Spalte))
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Schreibt die Felder des Formulars in ihre Spalten des Datensatzes mit der ID (legt ihn an,
    ''' wenn es ihn nicht gibt). Leere Felder geben in Zahlenspalten NULL.
    ''' </summary>
    Public Function FBFormulardatenSavePure_Tabname(ByVal Formular As Control, ByVal Tabelle As String, ByVal ID As Long, ByVal Transaktion As FbTransaction) As Boolean
        Dim Spalten As New DataTable
        Dim Namen As New List(Of String)
        Dim Befehl As FbCommand = FBBefehl("", Nothing, Transaktion)
        Try
            Using Adapter As New FbDataAdapter(FBBefehl("SELECT FIRST 0 * FROM " & Tabelle, Nothing, Transaktion))
                Adapter.Fill(Spalten)
            End Using
            For Each Steuerelement As Control In AllControls(Formular)
                Dim Spalte As String = Pure_Spaltenname(Steuerelement)
                If Spalte <> "" AndAlso Spalten.Columns.Contains(Spalte) AndAlso Not Namen.Contains(Spalte) Then
                    Dim Wert As Object = Pure_Feldwert(Steuerelement)
                    If Spalten.Columns(Spalte).DataType IsNot GetType(String) AndAlso Wert.ToString.Trim = "" Then Wert = DBNull.Value
                    Namen.Add(Spalte)
                    Befehl.Parameters.AddWithValue("@P" & Namen.Count, Wert)
                End If
            Next
            If Namen.Count = 0 Then Return True
            Befehl.Parameters.AddWithValue("@ID", ID)
            Befehl.CommandText = "UPDATE OR INSERT INTO " & Tabelle & " (ID, " & String.Join(", ", Namen) & ") VALUES (@ID, " &
                                 String.Join(", ", Enumerable.Range(1, Namen.Count).Select(Function(n) "@P" & n)) & ") MATCHING (ID)"
            Befehl.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("FBFormulardatenSavePure_Tabname: " & Formular.Name & " -> " & Tabelle & " - " & ex.Message)
            Return False
        Finally
            Befehl.Dispose()
        End Try
    End Function

End Module
