Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gemeinsame Hilfen der Tests.
''' </summary>
Module TestHilfen
    ''' <summary>Der Beispielordner des BpNT-Stand-ins (stubs/BpNT/Beispiel) dieses Checkouts.</summary>
    Public Function Beispielordner() As String
        Dim Ordner As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Ordner, "stubs", "BpNT", "Beispiel"))
            Ordner = Path.GetDirectoryName(Ordner.TrimEnd("/"c))
        Loop
        Return Path.Combine(Ordner, "stubs", "BpNT", "Beispiel")
    End Function

    ''' <summary>Ruft den Ereignishandler eines Formulars auf, wie ein Klick ihn auslöst.</summary>
    Public Sub Klicken(ByVal Formular As Form, ByVal Handler As String)
        Formular.GetType().GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Formular, {Formular, EventArgs.Empty})
    End Sub

    ''' <summary>Der Text eines Meldungsfensters von Mono (MessageBoxForm); Nothing für jedes andere Fenster.</summary>
    Public Function Meldungstext(ByVal Fenster As Form) As String
        Dim Feld As FieldInfo = Fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Feld Is Nothing Then Return Nothing
        Return CStr(Feld.GetValue(Fenster))
    End Function
End Module
