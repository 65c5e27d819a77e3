Namespace Global.ElnetoInterfaceEngine

    ''' <summary>
    ''' The host program's contract with a module's settings page: the host reads Dirty to know
    ''' whether there is anything to apply, switches the page on and off, asks it to save or to
    ''' load its settings, and passes it messages.
    ''' </summary>
    Public Interface IModulePropAPI
        ReadOnly Property Dirty As Boolean
        WriteOnly Property Enabled As Boolean
        Sub Apply()
        Sub LoadValues()
        Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String
    End Interface

End Namespace
