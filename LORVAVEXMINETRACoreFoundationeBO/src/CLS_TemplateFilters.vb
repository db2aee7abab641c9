Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.InternalBooks

    ''' <summary>
    ''' Loads one filter by Id in the constructor, while the shared GetFilters lists a template's
    ''' filters for the filter search form to show.
    ''' </summary>
    Public Class CLS_TemplateFilters

        ''' <summary>0 when the filter was not found.</summary>
        Public ReadOnly Property FilterId As Integer
        ''' <summary>
        ''' The constructor leaves this Nothing when the Id matches no row, just as FilterId stays
        ''' 0.
        ''' </summary>
        Public ReadOnly Property FilterDescription As String

        Public Sub New(filterId As Integer)
            Dim xTable As DataTable = SqlHelper.ExecuteDataTable("SELECT FilterId, FilterDescription FROM TemplateFilters WHERE FilterId = @p0", filterId)
            ' An unknown Id leaves both properties at their defaults, so callers test FilterId > 0
            ' before using the description.
            If xTable.Rows.Count = 0 Then Exit Sub
            ' Me. is needed because VB names are case-insensitive, so FilterId alone would mean
            ' the filterId parameter instead of the read-only property, which may only be assigned
            ' here in the constructor.
            Me.FilterId = xTable.Rows(0)("FilterId")
            FilterDescription = xTable.Rows(0)("FilterDescription")
        End Sub

        ''' <summary>FilterId and FilterDescription of the template's filters; variable ones only when allowed.</summary>
        Public Shared Function GetFilters(template As Integer, allowVariableFilters As Boolean) As DataTable
            ' @p1 carries the Boolean: when True the OR holds for every row, and when False only
            ' rows with IsVariable = 0 pass.
            Return SqlHelper.ExecuteDataTable("SELECT FilterId, FilterDescription FROM TemplateFilters WHERE Template = @p0 AND (@p1 OR IsVariable = 0) ORDER BY FilterId",
                                              template, allowVariableFilters)
        End Function

    End Class

End Namespace
