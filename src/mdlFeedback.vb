Module mdlFeedback
    ''' <summary>
    ''' Program-wide value; a copied FeedbackStruct is separate, so edit these fields directly.
    ''' </summary>
    Public FeedbackReceiver As FeedbackStruct
    Public Structure FeedbackStruct
        Public SMTPAbsender As String
        Public SMTPServer As String
        Public SMTPPort As Integer
        Public SMTPEnableSSL As Boolean
        Public SMTPAuthUser As String
        Public SMTPAuthPassword As String
        Public SMTPEmpfaenger As String
    End Structure
End Module
