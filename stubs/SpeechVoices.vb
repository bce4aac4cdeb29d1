' Stand-in for the SAPI.spVoice COM object, which Linux does not have: CreateObject("SAPI.spVoice")
' makes this class, and GetVoices lists the voices of this machine's speech engine, espeak-ng
' ("espeak-ng --voices"), or none where it is not installed.
Imports System.Runtime.InteropServices

<ProgId("SAPI.spVoice")>
Public Class SpeechVoices

    Public Class VoiceToken
        Private ReadOnly pszDescription As String

        Friend Sub New(description As String)
            pszDescription = description
        End Sub

        Public Function GetDescription() As String
            Return pszDescription
        End Function
    End Class

    Public Function GetVoices() As List(Of VoiceToken)
        Dim lstVoices As New List(Of VoiceToken)
        Try
            Dim psiVoices As New ProcessStartInfo("espeak-ng", "--voices") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using prcVoices = Process.Start(psiVoices)
                ' Columns: Pty Language Age/Gender VoiceName File Other Languages; the first line is the heading.
                prcVoices.StandardOutput.ReadLine()
                Dim pszLine = prcVoices.StandardOutput.ReadLine()
                While pszLine IsNot Nothing
                    Dim arrColumns = pszLine.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If arrColumns.Length >= 4 Then lstVoices.Add(New VoiceToken(arrColumns(3).Replace("_", " ") & " (" & arrColumns(1) & ")"))
                    pszLine = prcVoices.StandardOutput.ReadLine()
                End While
                prcVoices.WaitForExit()
            End Using
        Catch exNoEngine As ComponentModel.Win32Exception
            ' espeak-ng is not installed: no voices.
        End Try
        Return lstVoices
    End Function
End Class
