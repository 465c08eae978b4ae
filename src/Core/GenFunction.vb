Namespace Cylaza.Mediware.CAS.Core

    Public Class GenFunction

        ''' <summary>
        ''' Appends a line to the log file of the appSetting "LogFile" in web.config: the date and time,
        ''' the form and the method it comes from, the message, and the exception where there is one.
        ''' </summary>
        Public Sub AddToLogFile(ByVal Message As String, ByVal FormName As String, ByVal MethodName As String, ByVal Ex As Exception)
            File.AppendAllText(HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile")),
                $"{Now:dd/MM/yyyy HH:mm:ss} {FormName} {MethodName} {Message} {Ex}" & Environment.NewLine)
        End Sub

    End Class

End Namespace
