' Stand-in for the application framework that SolidBackgrounds imports: its connection settings.
' No database runs here; the required data sources are only recorded.
Namespace MicroFour.StrataFrame.Data

    Public Enum DataSourceTypeOptions
        SqlServer
    End Enum

    Public NotInheritable Class ConnectionManager
        Public Shared Property ApplicationKey As String
        Public Shared Property ApplicationDefaultTitle As String
        Public Shared Property ApplicationDefaultDescription As String
        Private Shared ReadOnly RequiredDataSources As New List(Of Tuple(Of String, String, DataSourceTypeOptions, String, String))

        Public Shared Sub AddRequiredDataSourceItem(ByVal dataSourceKey As String, ByVal title As String,
                ByVal type As DataSourceTypeOptions, ByVal database As String, ByVal description As String)
            RequiredDataSources.Add(Tuple.Create(dataSourceKey, title, type, database, description))
        End Sub
    End Class

End Namespace
