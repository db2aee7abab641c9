Imports System.IO
Imports LORVAVEX.PROCNASA.DataAccess

Namespace Common.Classes

    ''' <summary>
    ''' Keeps the layout XML of a form's control in the ControlsLayouts table, per configuration, through
    ''' SqlHelper (so a save joins the open CHKConnections transaction). The control saves and restores
    ''' its own layout through SaveLayoutToStream / RestoreLayoutFromStream.
    ''' </summary>
    Public Class CLS_ControlsLayouts

        Public Shared Sub SaveLayout(formName As String, controlName As String, id As Integer, control As Object)
            Using xStream As New MemoryStream
                control.SaveLayoutToStream(xStream)
                SqlHelper.ExecuteNonQuery("INSERT OR REPLACE INTO ControlsLayouts (FormName, ControlName, ConfigurationId, LayoutXml) VALUES (@p0, @p1, @p2, @p3)",
                                          formName, controlName, id, Text.Encoding.UTF8.GetString(xStream.ToArray()))
            End Using
        End Sub

        ''' <summary>Leaves the control as it is when no layout is stored.</summary>
        Public Shared Sub RestoreLayout(formName As String, controlName As String, id As Integer, control As Object)
            Dim xLayout As Object = SqlHelper.ExecuteScalar("SELECT LayoutXml FROM ControlsLayouts WHERE FormName = @p0 AND ControlName = @p1 AND ConfigurationId = @p2",
                                                            formName, controlName, id)
            If xLayout Is Nothing OrElse IsDBNull(xLayout) Then Exit Sub
            Using xStream As New MemoryStream(Text.Encoding.UTF8.GetBytes(xLayout.ToString()))
                control.RestoreLayoutFromStream(xStream)
            End Using
        End Sub

    End Class

End Namespace
