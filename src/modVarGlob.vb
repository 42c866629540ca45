''' <summary>
''' Holds program-wide state as public module variables that any code in the project can read or
''' change. Most strings start empty.
''' </summary>
Module modVarGlob

    Public gsIndirizzoEtaPerPWD As String = "info@azienda.example"
    ''' <summary>
    ''' Starts at 0, which is neither listed code, until something assigns it.
    ''' </summary>
    Public nIndirizzoEtaPerPWD As Short  'Indique quel media contactter  (1 = Mail 2 = Phone)
    Public gsServerSMTP As String = ""
    Public gsPropriaEmail As String = ""
    Public gsNomeConnessione As String = ""
    Public gsNome As String = ""
    Public gsCognome As String = ""
    Public gsSocieta As String = ""
    Public gsIndirizzo As String = ""
    Public gsCAP As String = ""
    Public gsCitta As String = ""
    Public gsStato As String = ""
    Public gsTelefono As String = ""
    Public gsFax As String = ""
    Public gsEmail As String = ""
    Public gsProvincia As String = ""


    ''' <summary>
    ''' This string and gsDescSerie have no initializer, so they start as Nothing rather than empty.
    ''' </summary>
    Public FileInit As String

    Public gsDescSerie As String
    Public gbVisualizzaPrezzi As Boolean

End Module
