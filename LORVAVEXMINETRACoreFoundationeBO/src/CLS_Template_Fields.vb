Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer

    ''' <summary>
    ''' Holds one template field as its column name together with the section character it belongs
    ''' to.
    ''' </summary>
    Public Class CLS_Template_Fields
        Public Property FieldName As String
        Public Property Section As Char
    End Class

End Namespace
