' Stand-in for the application framework that SolidBackgrounds imports: its application start.
Imports System.Windows.Forms

Namespace MicroFour.StrataFrame.Application

    Public Class ShowGatewayEventArgs
        Inherits EventArgs
        Public Property ShowGatewayAfterMainFormClose As Boolean = True
    End Class

    Public Class InitializingApplicationEventArgs
        Inherits EventArgs
        Public ReadOnly Property Forms As New List(Of Type)
    End Class

    Public Class ShowLoginAndInitFormEventArgs
        Inherits EventArgs
    End Class

    Public Class UnhandledExceptionFoundEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' Runs the program: data sources, preloaded forms, gateway and login, then the startup form
    ''' as the main form, again after it closes while the gateway asks for it.
    ''' </summary>
    Public NotInheritable Class StrataFrameApplication
        Public Shared Event SetDataSources()
        Public Shared Event InitializingApplication(ByVal e As InitializingApplicationEventArgs)
        Public Shared Event ShowGateway(ByVal e As ShowGatewayEventArgs)
        Public Shared Event ShowLoginAndInitializeForm(ByVal e As ShowLoginAndInitFormEventArgs)
        Public Shared Event UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)

        Public Shared Sub RunApplication()
            RaiseEvent SetDataSources()
            Dim init As New InitializingApplicationEventArgs()
            RaiseEvent InitializingApplication(init)
            Dim startup As Form = Nothing
            For Each formType As Type In init.Forms
                Dim preloaded = CType(Activator.CreateInstance(formType), Form)
                If startup Is Nothing Then startup = preloaded
            Next
            AddHandler System.Windows.Forms.Application.ThreadException,
                Sub(sender, e) RaiseEvent UnhandledExceptionFound(New UnhandledExceptionFoundEventArgs())
            Do
                Dim gateway As New ShowGatewayEventArgs()
                RaiseEvent ShowGateway(gateway)
                RaiseEvent ShowLoginAndInitializeForm(New ShowLoginAndInitFormEventArgs())
                If startup Is Nothing OrElse startup.IsDisposed Then startup = CType(Activator.CreateInstance(init.Forms(0)), Form)
                System.Windows.Forms.Application.Run(startup)
                If Not gateway.ShowGatewayAfterMainFormClose Then Exit Do
            Loop
        End Sub
    End Class

End Namespace
