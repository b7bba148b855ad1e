''' <summary>
''' The start: settings from Init.ini beside the program, the controller's configuration words from
''' the file named first on the command line, the battery page, then the words written back.
''' </summary>
Module Program
    Public Sub Main(ByVal args() As String)
        ReadInit(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Init.ini"))
        Dim file As String = If(args.Length > 0, args(0), "")
        Dim comments As List(Of String) = ReadConfig(file)
        Application.Run(New Frm_Bat)
        If comments IsNot Nothing Then WriteConfig(file, comments)
    End Sub

    ''' <summary>
    ''' Lines name=value; a name of InitStr puts its value into InitValue at the same index.
    ''' </summary>
    Public Sub ReadInit(ByVal file As String)
        If Not IO.File.Exists(file) Then Return
        For Each line As String In IO.File.ReadAllLines(file)
            Dim i As Integer = line.IndexOf("="c)
            If i > 0 Then
                Dim index As Integer = Array.IndexOf(InitStr, line.Substring(0, i).Trim())
                If index >= 0 Then InitValue(index) = line.Substring(i + 1).Trim()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lines that begin with ' are comments, every other line one word, word 0 first. Gives the
    ''' comment lines, or Nothing where the file can't be read; IndataConfig then stays as it was.
    ''' </summary>
    Public Function ReadConfig(ByVal file As String) As List(Of String)
        Dim comments As New List(Of String), words As New List(Of UShort)
        Try
            For Each line As String In IO.File.ReadAllLines(file)
                If line.StartsWith("'") Then
                    comments.Add(line)
                ElseIf line.Trim() <> "" Then
                    words.Add(CUShort(line.Trim()))
                End If
            Next
        Catch ex As Exception
            Return Nothing
        End Try
        IndataConfig = words.ToArray()
        Return comments
    End Function

    Public Sub WriteConfig(ByVal file As String, ByVal comments As List(Of String))
        Dim lines As New List(Of String)(comments)
        For Each word As UShort In IndataConfig
            lines.Add(word.ToString())
        Next
        IO.File.WriteAllLines(file, lines)
    End Sub
End Module
