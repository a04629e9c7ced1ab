' Stand-in for the application framework that SolidBackgrounds imports: its message localization.
Namespace MicroFour.StrataFrame.Messaging

    Public Enum MessageKeyDataType
        StringMessageKey
    End Enum

    Public NotInheritable Class Localization
        Public Shared Property MessageKeyType As MessageKeyDataType
        Public Shared Property MessageLocaleID As Integer

        ''' <summary>The locale id of the current UI culture.</summary>
        Public Shared Function GetActiveLanguage(ByVal applicationKey As String) As Integer
            Return Globalization.CultureInfo.CurrentUICulture.LCID
        End Function
    End Class

End Namespace
