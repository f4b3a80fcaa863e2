Namespace My
    ''' <summary>
    ''' Holds the one instance of T that MyServices hands out, created on the first GetInstance
    ''' (the role of My.MyProject.ThreadSafeObjectProvider in other programs).
    ''' </summary>
    Friend NotInheritable Class LazyHolder(Of T As New)
        Private ReadOnly _instance As New Global.System.Lazy(Of T)(Function() New T())

        Friend Function GetInstance() As T
            Return _instance.Value
        End Function
    End Class
End Namespace
