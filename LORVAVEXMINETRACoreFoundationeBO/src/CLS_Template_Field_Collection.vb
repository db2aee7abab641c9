Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer

    Public Class CLS_Template_Field_Collection
        Inherits List(Of CLS_Template_Fields)

        ''' <summary>The fields of book cveDoc in that section ('E' header, 'D' detail), in template order.</summary>
        Public Shared Function getTemplateFields(cveDoc As Integer, section As Char) As CLS_Template_Field_Collection
            Dim xFields As New CLS_Template_Field_Collection
            Dim xTable As DataTable = SqlHelper.ExecuteDataTable("SELECT FieldName FROM TemplateFields WHERE cve_doc = @p0 AND Section = @p1 ORDER BY rowid", cveDoc, CStr(section))
            For Each xRow As DataRow In xTable.Rows
                xFields.Add(New CLS_Template_Fields With {.FieldName = xRow("FieldName"), .Section = section})
            Next
            Return xFields
        End Function

        ''' <summary>The field with that name and section, or Nothing.</summary>
        Public Function GetField(name As String, section As Char) As CLS_Template_Fields
            Return Find(Function(x) x.FieldName = name AndAlso x.Section = section)
        End Function

    End Class

End Namespace
