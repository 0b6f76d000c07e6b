' Stand-in for System.Diagnostics.Process where the program runs on Mono (not Windows): Mono cannot
' start a document such as a .pdf, so a path of an existing file that is not an .exe is handed to
' xdg-open; a program name is started as usual. The framework's Process does the starting, reached
' through reflection because this type hides its name.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.ExceptionServices

Namespace Global.System.Diagnostics
    Public Class Process
        Implements IDisposable

        Private Shared ReadOnly Framework As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Private avviato As Component

        Public Property StartInfo As New ProcessStartInfo

        Public Shared Function Start(fileName As String) As Process
            Dim p As New Process
            p.StartInfo.FileName = fileName
            p.Start()
            Return p
        End Function

        Public Function Start() As Boolean
            Dim info As ProcessStartInfo = StartInfo
            Dim percorso As String = If(info.FileName, "").Trim().Trim(""""c).Replace("\"c, "/"c)
            If percorso <> "" AndAlso IO.File.Exists(percorso) AndAlso Not percorso.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                info = New ProcessStartInfo("xdg-open", """" & percorso.Replace("""", "\""") & """")
                info.UseShellExecute = False
            End If
            Try
                avviato = CType(Framework.GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {info}), Component)
            Catch ex As TargetInvocationException
                ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            End Try
            Return avviato IsNot Nothing
        End Function

        Public Sub Close()
            If avviato IsNot Nothing Then avviato.Dispose()
            avviato = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace
