' Stand-in for the ERP's COM library BpNT (büro+): AutoDataSet, a cursor over one table of the mandant (or over the
' detail records of a master's current record, for nested tables such as VorgangArchiv's VIBL), ordered by the
' selected index, with SetKey/GotoKey search as the ERP's data sets have it. As there, Next on the last record sets
' Eof and leaves that record current; a GotoKey that finds nothing leaves no current record (fields read empty).
Imports System.Runtime.InteropServices

Public Class AutoDataSet
    Private ReadOnly Tabelle As DataTable
    Private ReadOnly Master As AutoDataSet
    Private ReadOnly Beziehung As DataRelation
    Private MasterZeile As DataRow
    Private Zeilen As New List(Of DataRow)
    Private Position As Integer
    Private AmEnde As Boolean
    Private IndexFelder As String()
    Private ReadOnly FeldListe As AutoFields
    Private ReadOnly IndexListe As AutoIndices
    Private ReadOnly Details As NestedDataSets
    Private Schluessel As Dictionary(Of String, Object)
    Private SchluesselFeldAnzahl As Integer

    ''' <summary>A data set over a whole table, or (with a master and relation) over the master's detail records.</summary>
    Friend Sub New(ByVal Daten As DataTable, ByVal MasterDataSet As AutoDataSet, ByVal MasterBeziehung As DataRelation)
        Tabelle = Daten
        Master = MasterDataSet
        Beziehung = MasterBeziehung
        FeldListe = New AutoFields(Me, Daten)
        IndexListe = New AutoIndices(Me, CStr(Daten.ExtendedProperties("Indizes")))
        Details = New NestedDataSets(Me, Daten)
        ' The first index of the table's definition is selected at the start.
        IndexFelder = IndexListe.ErsterIndex
        Zeilen_Laden()
    End Sub

    ''' <summary>Reads the rows (all, or the details of the master's current record) in the order of the selected index.</summary>
    Private Sub Zeilen_Laden()
        Dim Alle As IEnumerable(Of DataRow)
        If Master Is Nothing Then
            Alle = Tabelle.Rows.Cast(Of DataRow)()
        Else
            MasterZeile = Master.AktuelleZeile
            If MasterZeile Is Nothing Then Alle = New DataRow() {} Else Alle = MasterZeile.GetChildRows(Beziehung)
        End If
        Zeilen = Alle.OrderBy(Function(z) z, New ZeilenVergleich(IndexFelder)).ToList()
        Position = 0
        AmEnde = Zeilen.Count = 0
    End Sub

    ''' <summary>A nested data set follows its master: when the master moved to another record, the details are read anew.</summary>
    Private Sub Master_Folgen()
        If Master IsNot Nothing AndAlso Master.AktuelleZeile IsNot MasterZeile Then Zeilen_Laden()
    End Sub

    Friend ReadOnly Property AktuelleZeile As DataRow
        Get
            Master_Folgen()
            If Position < Zeilen.Count Then Return Zeilen(Position)
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Fields As AutoFields
        Get
            Return FeldListe
        End Get
    End Property

    Public ReadOnly Property Indices As AutoIndices
        Get
            Return IndexListe
        End Get
    End Property

    Public ReadOnly Property NestedDataSets As NestedDataSets
        Get
            Return Details
        End Get
    End Property

    Public Sub First()
        Master_Folgen()
        Position = 0
        AmEnde = Zeilen.Count = 0
    End Sub

    Public Sub [Next]()
        Master_Folgen()
        If Position < Zeilen.Count - 1 Then Position += 1 Else AmEnde = True
    End Sub

    Public ReadOnly Property Eof As Boolean
        Get
            Master_Folgen()
            Return AmEnde
        End Get
    End Property

    ''' <summary>Orders the records by another index; the current record stays current.</summary>
    Friend Sub Index_Waehlen(ByVal Felder As String())
        Dim Bisher As DataRow = AktuelleZeile
        IndexFelder = Felder
        SchluesselFeldAnzahl = Felder.Length
        Zeilen = Zeilen.OrderBy(Function(z) z, New ZeilenVergleich(IndexFelder)).ToList()
        If Bisher IsNot Nothing Then Position = Zeilen.IndexOf(Bisher)
    End Sub

    ''' <summary>Starts a key search: the fields written until GotoKey form the key.</summary>
    Public Sub SetKey()
        Schluessel = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        SchluesselFeldAnzahl = IndexFelder.Length
    End Sub

    ''' <summary>How many of the selected index's fields GotoKey compares.</summary>
    Public WriteOnly Property KeyFieldCount As Integer
        Set(ByVal value As Integer)
            SchluesselFeldAnzahl = value
        End Set
    End Property

    Friend Sub Schluessel_Setzen(ByVal Spalte As DataColumn, ByVal Wert As Object)
        If Schluessel Is Nothing Then Throw New COMException("Der Datensatz '" & Tabelle.TableName & "' ist nicht im Bearbeitungsmodus (SetKey fehlt).")
        Schluessel(Spalte.ColumnName) = ZeilenVergleich.Umwandeln(Wert, Spalte.DataType)
    End Sub

    ''' <summary>
    ''' Goes to the first record (in index order) whose first KeyFieldCount index fields equal the key. Without one,
    ''' the data set has no current record (Eof) and False is returned.
    ''' </summary>
    Public Function GotoKey() As Boolean
        Master_Folgen()
        If IndexFelder.Length = 0 Then Throw New COMException("Für '" & Tabelle.TableName & "' ist kein Index gewählt.")
        Dim Gesucht As Dictionary(Of String, Object) = If(Schluessel, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
        Schluessel = Nothing
        Dim Anzahl As Integer = Math.Max(1, Math.Min(SchluesselFeldAnzahl, IndexFelder.Length))
        For i As Integer = 0 To Zeilen.Count - 1
            Dim Passt As Boolean = True
            For f As Integer = 0 To Anzahl - 1
                Dim Wert As Object = Nothing
                Gesucht.TryGetValue(IndexFelder(f), Wert)
                If ZeilenVergleich.Vergleichen(Zeilen(i)(IndexFelder(f)), Wert) <> 0 Then
                    Passt = False
                    Exit For
                End If
            Next
            If Passt Then
                Position = i
                AmEnde = False
                Return True
            End If
        Next
        Position = Zeilen.Count
        AmEnde = True
        Return False
    End Function
End Class

''' <summary>Compares records field by field: text without regard to case, dates by day, numbers by value, empty first.</summary>
Friend Class ZeilenVergleich
    Implements IComparer(Of DataRow)
    Private ReadOnly Felder As String()

    Public Sub New(ByVal IndexFelder As String())
        Felder = IndexFelder
    End Sub

    Public Function Compare(ByVal x As DataRow, ByVal y As DataRow) As Integer Implements IComparer(Of DataRow).Compare
        For Each Feld As String In Felder
            Dim Ergebnis As Integer = Vergleichen(x(Feld), y(Feld))
            If Ergebnis <> 0 Then Return Ergebnis
        Next
        Return 0
    End Function

    Public Shared Function Vergleichen(ByVal a As Object, ByVal b As Object) As Integer
        Dim aLeer As Boolean = a Is Nothing OrElse IsDBNull(a)
        Dim bLeer As Boolean = b Is Nothing OrElse IsDBNull(b)
        If aLeer OrElse bLeer Then Return If(aLeer, 0, 1) - If(bLeer, 0, 1)
        If TypeOf a Is String OrElse TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
        If TypeOf a Is Date Then Return CDate(a).Date.CompareTo(CDate(b).Date)
        If TypeOf a Is Boolean Then Return CBool(a).CompareTo(CBool(b))
        Return Convert.ToDouble(a).CompareTo(Convert.ToDouble(b))
    End Function

    ''' <summary>Turns a written value into the column's type; a date given as text is read in the current culture.</summary>
    Public Shared Function Umwandeln(ByVal Wert As Object, ByVal Typ As Type) As Object
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return DBNull.Value
        If Typ Is GetType(Date) Then Return CDate(Wert).Date
        If Typ Is GetType(Boolean) AndAlso TypeOf Wert Is String Then Return CBool(Wert)
        Return Convert.ChangeType(Wert, Typ)
    End Function
End Class

''' <summary>Indices(name): the indices defined for the table ("Name:Feld1,Feld2;..." in the table's extended property Indizes).</summary>
Public Class AutoIndices
    Private ReadOnly Liste As New List(Of AutoIndex)

    Friend Sub New(ByVal DataSet As AutoDataSet, ByVal Definition As String)
        For Each Teil As String In (If(Definition, "")).Split(";"c).Where(Function(t) t.Contains(":"))
            Liste.Add(New AutoIndex(DataSet, Teil.Split(":"c)(0).Trim, Teil.Split(":"c)(1).Split(","c).Select(Function(f) f.Trim).ToArray))
        Next
    End Sub

    Friend ReadOnly Property ErsterIndex As String()
        Get
            If Liste.Count = 0 Then Return New String() {}
            Return Liste(0).Felder
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Name As String) As AutoIndex
        Get
            Dim Index As AutoIndex = Liste.FirstOrDefault(Function(i) String.Equals(i.Name, Name, StringComparison.OrdinalIgnoreCase))
            If Index Is Nothing Then Throw New COMException("Der Index '" & Name & "' ist nicht vorhanden.")
            Return Index
        End Get
    End Property
End Class

Public Class AutoIndex
    Private ReadOnly DataSet As AutoDataSet
    Friend ReadOnly Name As String
    Friend ReadOnly Felder As String()

    Friend Sub New(ByVal Besitzer As AutoDataSet, ByVal Indexname As String, ByVal Indexfelder As String())
        DataSet = Besitzer
        Name = Indexname
        Felder = Indexfelder
    End Sub

    ''' <summary>Makes this index the data set's order and key.</summary>
    Public Sub [Select]()
        DataSet.Index_Waehlen(Felder)
    End Sub
End Class

''' <summary>NestedDataSets(name): the detail table reached by the relation of that name (e.g. VIBL, STS, Lae).</summary>
Public Class NestedDataSets
    Private ReadOnly Master As AutoDataSet
    Private ReadOnly Tabelle As DataTable

    Friend Sub New(ByVal MasterDataSet As AutoDataSet, ByVal MasterTabelle As DataTable)
        Master = MasterDataSet
        Tabelle = MasterTabelle
    End Sub

    Default Public ReadOnly Property Item(ByVal Name As String) As AutoDataSet
        Get
            Dim Beziehung As DataRelation = Tabelle.ChildRelations.Cast(Of DataRelation).FirstOrDefault(Function(r) String.Equals(r.RelationName, Name, StringComparison.OrdinalIgnoreCase))
            If Beziehung Is Nothing Then Throw New COMException("Die Tabelle '" & Tabelle.TableName & "' hat keine Untertabelle '" & Name & "'.")
            Return New AutoDataSet(Beziehung.ChildTable, Master, Beziehung)
        End Get
    End Property
End Class
