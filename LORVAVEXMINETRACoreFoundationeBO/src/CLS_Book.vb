Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer

    Public Class CLS_Book

        ''' <summary>Every book's cve_doc and des_bloq, ordered by des_bloq.</summary>
        Public Function GetSimpleHelpTable() As DataTable
            Return SqlHelper.ExecuteDataTable("SELECT cve_doc, des_bloq FROM Books ORDER BY des_bloq")
        End Function

        ''' <summary>The fields every book's records table has, in that section.</summary>
        Public Function GetFixedFields(section As Char) As CLS_Template_Field_Collection
            Dim xFields As New CLS_Template_Field_Collection
            For Each xName As String In {"NUM_DOC", "FHA_ALTA", "FHA_CAMBIO", "USUARIO", "ULTIMOUSR"}
                xFields.Add(New CLS_Template_Fields With {.FieldName = xName, .Section = section})
            Next
            Return xFields
        End Function

    End Class

End Namespace
