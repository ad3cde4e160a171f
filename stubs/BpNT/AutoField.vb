' Stand-in for the ERP's COM library BpNT (büro+): AutoField, one field of an AutoDataSet. Reading gives the value
' of the data set's current record; writing is only allowed after SetKey and writes the search key.
Imports System.Runtime.InteropServices

''' <summary>Fields(name): the fields of a data set, by name without regard to case; For Each lists them all.</summary>
Public Class AutoFields
    Implements IEnumerable
    Private ReadOnly Liste As New List(Of AutoField)

    Friend Sub New(ByVal DataSet As AutoDataSet, ByVal Tabelle As DataTable)
        For Each Spalte As DataColumn In Tabelle.Columns
            Liste.Add(New AutoField(DataSet, Spalte))
        Next
    End Sub

    Default Public ReadOnly Property Item(ByVal Name As String) As AutoField
        Get
            Dim Feld As AutoField = Liste.FirstOrDefault(Function(f) String.Equals(f.Name, Name, StringComparison.OrdinalIgnoreCase))
            If Feld Is Nothing Then Throw New COMException("Das Feld '" & Name & "' ist nicht vorhanden.")
            Return Feld
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Liste.GetEnumerator()
    End Function
End Class

''' <summary>Kinds of edit objects that GetEditObject can give.</summary>
Public Enum EditTyp
    etBetrag = 2
End Enum

''' <summary>The edit object that GetEditObject gives (here the field itself); the program only keeps it.</summary>
Public Interface IAutoBetragGrp
End Interface

Public Class AutoField
    Implements IAutoBetragGrp
    Private ReadOnly DataSet As AutoDataSet
    Private ReadOnly Spalte As DataColumn

    Friend Sub New(ByVal Besitzer As AutoDataSet, ByVal Feldspalte As DataColumn)
        DataSet = Besitzer
        Spalte = Feldspalte
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return Spalte.ColumnName
        End Get
    End Property

    ''' <summary>The field's caption as the ERP shows it (e.g. the meaning of a selection field).</summary>
    Public ReadOnly Property Info As String
        Get
            Return Spalte.Caption
        End Get
    End Property

    ''' <summary>The field's type in words.</summary>
    Public ReadOnly Property FieldType As String
        Get
            Select Case Type.GetTypeCode(Spalte.DataType)
                Case TypeCode.String : Return "Text"
                Case TypeCode.DateTime : Return "Datum"
                Case TypeCode.Boolean : Return "Ja/Nein"
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64 : Return "Ganzzahl"
                Case Else : Return "Zahl"
            End Select
        End Get
    End Property

    ''' <summary>The value of the current record; DBNull when the field is empty or there is no current record.</summary>
    Public Property Value As Object
        Get
            Dim Zeile As DataRow = DataSet.AktuelleZeile
            If Zeile Is Nothing Then Return DBNull.Value
            Return Zeile(Spalte)
        End Get
        Set(ByVal Wert As Object)
            DataSet.Schluessel_Setzen(Spalte, Wert)
        End Set
    End Property

    ''' <summary>The value as text; a date as the current culture's short date.</summary>
    Public Property AsString As String
        Get
            Dim Wert As Object = Value
            If IsDBNull(Wert) Then Return ""
            If TypeOf Wert Is Date Then Return CDate(Wert).ToShortDateString()
            Return Convert.ToString(Wert)
        End Get
        Set(ByVal Wert As String)
            DataSet.Schluessel_Setzen(Spalte, Wert)
        End Set
    End Property

    Public Property Text As String
        Get
            Return AsString
        End Get
        Set(ByVal Wert As String)
            AsString = Wert
        End Set
    End Property

    Public WriteOnly Property AsInteger As Integer
        Set(ByVal Wert As Integer)
            DataSet.Schluessel_Setzen(Spalte, Wert)
        End Set
    End Property

    ''' <summary>An edit object over the field; etBetrag gives a number field as an amount.</summary>
    Public Function GetEditObject(ByVal Typ As EditTyp) As IAutoBetragGrp
        If Typ <> EditTyp.etBetrag OrElse FieldType <> "Zahl" Then
            Throw New COMException("Das Feld '" & Name & "' hat kein Bearbeitungsobjekt vom Typ " & Typ.ToString & ".")
        End If
        Return Me
    End Function
End Class
