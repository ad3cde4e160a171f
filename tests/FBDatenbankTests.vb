Imports System.IO
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Datenbankschicht (mdlFBDatenbank, mdlPureComponents, Datenbank\Sahne.sql): jeder Test startet mit
''' einer neuen Embedded Datenbank in einem eigenen temporären Datenordner, angelegt wie beim Programmstart.
''' </summary>
Public Class FBDatenbankTests
    Implements IDisposable

    Public Sub New()
        If FB_Tabellen IsNot Nothing Then FB_Tabellen.Close()
        FBDataBaseConnection_for_Reorg = Nothing
        CommonAppDataFolder = Path.Combine(Path.GetTempPath(), "SahneDB_" & Guid.NewGuid.ToString("N"))
        Protokoll = New Protokolldatei(CommonAppDataFolder & "\Protokoll")
        FB_Database_Connectionstring()
        Assert.True(FBConnectToDatabase(FBcsb.ToString()))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FB_Tabellen.Close()
        Protokoll.Close()
        Directory.Delete(CommonAppDataFolder, True)
    End Sub

    Private Shared Function Felder(ByVal Formular As Control) As List(Of Control)
        Return AllControls(Formular).Where(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox OrElse TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton).ToList
    End Function

    Private Shared Function Wert(ByVal c As Control) As String
        If TypeOf c Is CheckBox Then Return CType(c, CheckBox).Checked.ToString
        If TypeOf c Is RadioButton Then Return CType(c, RadioButton).Checked.ToString
        Return c.Text
    End Function

    <Fact>
    Public Sub Felder_von_Anmeldung_Auswertung_und_Optionen_ueberstehen_einen_Neustart()
        For Each Formulartyp As Type In {GetType(frmLogin), GetType(frmStatus), GetType(frmOptionen)}
            Dim Quelle As Form = CType(Activator.CreateInstance(Formulartyp), Form)
            Dim n As Integer = 0
            For Each c As Control In Felder(Quelle)
                n += 1
                If TypeOf c Is CheckBox Then
                    CType(c, CheckBox).Checked = (n Mod 2 = 0)
                ElseIf TypeOf c Is RadioButton Then
                    CType(c, RadioButton).Checked = True
                ElseIf TypeOf c Is ComboBox AndAlso CType(c, ComboBox).Items.Count > 0 Then
                    CType(c, ComboBox).SelectedIndex = CType(c, ComboBox).Items.Count - 1
                Else
                    c.Text = n.ToString
                End If
            Next
            Assert.True(FBFormulardatenSavePure_Tabname(Quelle, "BPPARAMETER", 1, Nothing))

            Dim Ziel As Form = CType(Activator.CreateInstance(Formulartyp), Form)
            Dim Vorher As Dictionary(Of String, String) = Felder(Ziel).ToDictionary(Function(c) c.Name, Function(c) Wert(c))
            Assert.True(Datenbindung_Herstellen_Pure(Ziel, "BPPARAMETER", 1, Nothing))
            For Each c As Control In Felder(Quelle)
                ' Felder mit Tag "INDIREKT" setzt das Formular selbst: sie bleiben, wie sie waren.
                Dim Erwartet As String = If(Object.Equals(c.Tag, "INDIREKT"), Vorher(c.Name), Wert(c))
                Assert.True(Erwartet = Wert(Ziel.Controls.Find(c.Name, True)(0)), Formulartyp.Name & "." & c.Name)
            Next
        Next
    End Sub

    <Fact>
    Public Sub SQL_Formular_behaelt_Exportordner_und_Befehle_nach_dem_Schliessen()
        Dim Formular As New FrmEinstReorgFBSql
        Formular.Show()
        Formular.txtSQL_FBCSVExportOrdner.Text = "/tmp/Export"
        Formular.txtSQLStatement.Text = "DELETE FROM MELDUNG" & vbNewLine & "DELETE FROM VORGANG"
        Formular.txtSQLQuery.Text = "SELECT * FROM LAENDER"
        Formular.Close()
        Formular = New FrmEinstReorgFBSql
        Formular.Show()
        Assert.Equal("/tmp/Export", Formular.txtSQL_FBCSVExportOrdner.Text)
        Assert.Equal("DELETE FROM MELDUNG" & vbNewLine & "DELETE FROM VORGANG", Formular.txtSQLStatement.Text)
        Assert.Equal("", Formular.txtSQLQuery.Text)
        Assert.Contains(Formular.LBox_FBsqltabellen.Items.Cast(Of Object).Select(Function(t) t.ToString.Trim), Function(t) t = "LAENDER")
        Formular.Close()
    End Sub

    <Fact>
    Public Sub Anmeldung_legt_fehlende_Felder_an_und_Felder_werden_verbreitert()
        Assert.True(FBExecuteSQLNonQuery("ALTER TABLE BPPARAMETER DROP VORGANGFILTER"))
        Dim Anmeldung As New frmLogin
        Anmeldung.NeueTabellenFelder()
        Assert.True(Anmeldung.cmdOK.Enabled)
        Assert.Equal(255, FBFeldgroesse("BPPARAMETER", "VORGANGFILTER", Nothing))
        Assert.Equal(CommonAppDataFolder & "\Auswertungen", FBGetDataSQLString("AUSGABEORDNER", "BPPARAMETER", 0, Nothing))

        Assert.True(FBCreateTableField("PRUEFUNG", "BEMERKUNG", FBFeldtypen.TEXT, True, 50, False, Nothing))
        Assert.Equal(50, FBFeldgroesse("PRUEFUNG", "BEMERKUNG", Nothing))
        Assert.True(FBFeldgroesse_Aendern("PRUEFUNG", "BEMERKUNG", 255))
        Assert.True(FBCreateTableField("PRUEFUNG", "BEMERKUNG", FBFeldtypen.TEXT, True, 50, False, Nothing))
        Assert.Equal(255, FBFeldgroesse("PRUEFUNG", "BEMERKUNG", Nothing))
        ' Firebird verkürzt kein Feld: die Änderung scheitert und wird gemeldet.
        Assert.False(FBFeldgroesse_Aendern("PRUEFUNG", "BEMERKUNG", 20))
    End Sub

    <Fact>
    Public Sub Parametrisiertes_Einfuegen_meldet_seinen_Fehler()
        Dim Befehl As New FbCommand("Insert into Vorgang (Belegnr,ExportImport) values (@Belegnr,@EXPORTIMPORT);", FB_Tabellen)
        Befehl.Parameters.AddWithValue("@BELEGNR", "RE-1 Müller")
        Befehl.Parameters.AddWithValue("@EXPORTIMPORT", "EXPORTIMPORT zu lang")
        FBEQWP = FBExecuteQueryWithParameter(Befehl)
        Assert.False(FBEQWP.Result)
        Assert.Contains("string right truncation", FBEQWP.Message)

        Befehl.Parameters("@EXPORTIMPORT").Value = "EXPORT"
        Assert.True(FBExecuteQueryWithParameter(Befehl).Result)
        ' Jede Füllung ersetzt die Tabelle im DataSet, statt Zeilen anzuhängen.
        FBFillDataset("VORGANG", 130, "", "", "", Nothing, Nothing)
        Assert.True(FBFillDataset("VORGANG", 130, "", "", "ID"))
        Assert.Equal(1, FBDataset.Tables("Vorgang").Rows.Count)
        Assert.Equal("RE-1 Müller", FBDataset.Tables("Vorgang").Rows(0)("BELEGNR"))
        Assert.NotEqual(0, FBDataset.Tables("Vorgang").Rows(0)("ID"))
    End Sub

End Class
