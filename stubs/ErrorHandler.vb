' Stand-in for synoTro.clsErrorHandler, the maker's shared error handler, which is served nowhere:
' only what Form1 calls. It shows the error to the user and logs nothing else.
Namespace synoTro
    Public Class clsErrorHandler
        Private ReadOnly title As String
        Private ReadOnly exception As Exception

        ''' <summary>The text shown under the exception's message; callers append to it.</summary>
        Public Property Log As String

        Public Sub New(title As String, exception As Exception, text As String)
            Me.title = title
            Me.exception = exception
            Log = text
        End Sub

        Public Sub handleError(show As Boolean)
            If show Then
                MessageBox.Show(exception.Message & Environment.NewLine & Log, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Sub
    End Class
End Namespace
