Namespace Global.ElnetoShared

    ''' <summary>A mail folder to monitor, as its store knows it.</summary>
    Public Class CFolder
        Public Property Name As String
        Public Property EntryId As String
        Public Property StoreId As String
    End Class

End Namespace
