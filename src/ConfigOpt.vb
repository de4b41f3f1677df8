''' <summary>
''' The program's settings, kept in a file of one Name=Value line an option. Initialize reads the
''' file, if there is one, and Store writes every option back to it.
''' </summary>
Module ConfigOpt
    Dim cfgFile As String
    Dim options As New Dictionary(Of String, String)

    Public Sub Initialize(ByVal fileName As String)
        Dim strLine As String
        Dim pos As Integer

        cfgFile = fileName
        options.Clear()
        If IO.File.Exists(cfgFile) Then
            Dim R As IO.StreamReader = IO.File.OpenText(cfgFile)
            While R.Peek <> -1
                strLine = R.ReadLine
                pos = strLine.IndexOf("=")
                If pos >= 0 Then
                    options(strLine.Substring(0, pos)) = strLine.Substring(pos + 1)
                End If
            End While
            R.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for an option that was never stored.
    ''' </summary>
    Public Function GetOption(ByVal name As String) As String
        If options.ContainsKey(name) Then
            Return options(name)
        End If
        Return ""
    End Function

    Public Sub SetOption(ByVal name As String, ByVal value As String)
        options(name) = value
    End Sub

    Public Sub Store()
        Dim W As IO.StreamWriter = IO.File.CreateText(cfgFile)
        For Each opt As KeyValuePair(Of String, String) In options
            W.WriteLine(opt.Key & "=" & opt.Value)
        Next
        W.Close()
    End Sub
End Module
