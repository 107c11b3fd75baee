''' <summary>
''' The main GUI that the licence form Validar opens on either way on: the Principal form.
''' </summary>
Module GUIPrincipal
    Public ReadOnly Property Cargaentrar As Principal
        Get
            Return My.Forms.Principal
        End Get
    End Property

    Public ReadOnly Property Cargaactualizar As Principal
        Get
            Return My.Forms.Principal
        End Get
    End Property
End Module
