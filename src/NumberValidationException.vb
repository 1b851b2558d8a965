Namespace Global.DalleVex.Security.Validation

    ' Thrown by Numbers when a number fails validation; its message is shown to the user.
    Public Class NumberValidationException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
