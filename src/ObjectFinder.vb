''' <summary>
''' Findet die Formulare des Programms über ihren Klassennamen (frmEinstAllgemein.Open_Form_by_Name).
''' </summary>
Module ObjectFinder

    ''' <summary>
    ''' Erstellt eine neue Instanz des Formulars, dessen Klassenname (ohne Namespace) dem Namen entspricht;
    ''' Groß-/Kleinschreibung zählt nicht ("frmEinstReorgFBSql" findet FrmEinstReorgFBSql).
    ''' Ein unbekannter Name löst eine Ausnahme aus, damit der Aufrufer seine Meldung zeigt.
    ''' </summary>
    Public Function CreateForm(ByVal Formularname As String) As Form
        For Each Typ As Type In GetType(ObjectFinder).Assembly.GetTypes()
            If GetType(Form).IsAssignableFrom(Typ) AndAlso Not Typ.IsAbstract _
               AndAlso String.Equals(Typ.Name, Formularname, StringComparison.OrdinalIgnoreCase) Then
                Return CType(Activator.CreateInstance(Typ), Form)
            End If
        Next
        Throw New ArgumentException("Kein Formular mit dem Namen: " & Formularname & " gefunden.", "Formularname")
    End Function

End Module
