Option Explicit On
Option Strict On
Imports MicroFour.StrataFrame.Data
Imports MicroFour.StrataFrame.Application
Imports MicroFour.StrataFrame.UI
Imports MicroFour.StrataFrame.UI.Windows
Imports MicroFour.StrataFrame.Messaging

''' <summary>
''' Entry point that attaches the StrataFrame application event handlers and then runs the
''' application.
''' </summary>
Public NotInheritable Class AppMain

    ''' <summary>
    ''' Windows Forms requires the UI thread to run in a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Enables Visual Styles for all forms initialized in StrataFrame.UI.
        ' You can also call the EnableVisualStyles method from your StartupForm's Form.Load event.
        System.Windows.Forms.Application.EnableVisualStyles()

        ' Initializes the StrataFrameApplication and runs the application.
        AddHandler StrataFrameApplication.ShowGateway, AddressOf ShowGateway
        ' All handlers are attached before RunApplication so they are already in place when
        ' the application starts.
        AddHandler StrataFrameApplication.InitializingApplication, AddressOf InitApplication
        AddHandler StrataFrameApplication.SetDataSources, AddressOf SetDataSources
        AddHandler StrataFrameApplication.UnhandledExceptionFound, AddressOf UnhandledExceptionFound
        AddHandler StrataFrameApplication.ShowLoginAndInitializeForm, AddressOf ShowLoginAndInitMainForm
        StrataFrameApplication.RunApplication()
        End
    End Sub


    ''' <summary>
    ''' Supplies ConnectionManager with this application's key, its default title and
    ''' description, and its required connections.
    ''' </summary>
    Private Shared Sub SetDataSources()
        ' Default values for ConnectionManager.SetDataSourceValues
        ConnectionManager.ApplicationKey = "SolidBackgrounds"
        ConnectionManager.ApplicationDefaultTitle = "SolidBackgrounds Connection"
        ConnectionManager.ApplicationDefaultDescription = "This application connection is used by SolidBackgrounds"
        ' Registers the one SQL Server connection this application requires.
        ConnectionManager.AddRequiredDataSourceItem("", "SQL Connection", _
            DataSourceTypeOptions.SqlServer, "MyDatabase", "This connection is used by WindowsApplication1.")
    End Sub

    ' This event allows you to customize the behavior of the gateway form.
    Private Shared Sub ShowGateway(ByVal e As ShowGatewayEventArgs)
        ' The gateway form is not shown again once the main form closes.
        e.ShowGatewayAfterMainFormClose = False
    End Sub

    Private Shared Sub ShowLoginAndInitMainForm(ByVal e As ShowLoginAndInitFormEventArgs)
        ' Use this event to control the login process.
    End Sub

    ' This event is called to set the forms that will be preloaded
    Private Shared Sub InitApplication(ByVal e As InitializingApplicationEventArgs)
        ' Define the startup form and any other form that should be preloaded into this application here.
        e.Forms.Add(GetType(Form1))

        ' Call to [Localization] class is required by the new Custom Messaging system
        ' Sets the type of Message Keys to use within [Localization]
        ' This should be called only once before Initializing the [Localization] class
        Localization.MessageKeyType = MessageKeyDataType.StringMessageKey
        ' Initializes the [Localization] class
        Localization.MessageLocaleID = Localization.GetActiveLanguage("SolidBackgrounds")
    End Sub

    Private Shared Sub UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)
    End Sub

End Class
