''' <summary>
''' The program's settings: the database connection string from app.config.
''' </summary>
Partial Friend NotInheritable Class Settings

    Public Shared ReadOnly Property [Default] As Settings = New Settings()

    Public ReadOnly Property ManageMeDBConnectionString() As String
        Get
            Return Global.System.Configuration.ConfigurationManager.ConnectionStrings("ManageMe.Settings.ManageMeDBConnectionString")?.ConnectionString
        End Get
    End Property
End Class
