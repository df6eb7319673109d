''' <summary>
''' Turns command-line arguments like key=value into a shared dictionary, checks that PAS and
''' INDEX_KEY exist, then opens one modal form picked by PAS. main must call parseParams before
''' execApp, and any exception, including missing arguments, ends in a warning message box.
''' </summary>
Module MainModule1
    ''' <summary>
    ''' Add throws on a repeated key, which main reports like any other error.
    ''' </summary>
    Dim params As New Dictionary(Of String, String)
    Private Sub execApp()
        Dim strPas = params("PAS")

        ' I40 reuses frmPccI80; a PAS with no match opens nothing and the program exits quietly.
        If strPas.Equals("I80") Then
            If params.ContainsKey("sampleTest") Then
                Dim frmPccI80_2 As New frmPccI80_2
                frmPccI80_2.ShowDialog()
            Else
                Dim frmPccI80 As New frmPccI80
                frmPccI80.ShowDialog()
            End If
        ElseIf strPas.Equals("I40") Then
            Dim frmPccI80 As New frmPccI80
            frmPccI80.ShowDialog()
        ElseIf strPas.Equals("I30") Then
            Dim frmPccI30 As New frmPccI30
            frmPccI30.ShowDialog()
        ElseIf strPas.Equals("H00") Then
            Dim frmPccH00 As New frmPccH00
            frmPccH00.ShowDialog()
        End If
    End Sub
    Private Sub parseParams()
        'PAS=I80.12084502443
        For Each exeStr As String In My.Application.CommandLineArgs
            Dim strArray As String() = exeStr.Split("="c)
            If strArray.Length = 2 Then
                params.Add(strArray(0), strArray(1))
            Else
                ' Arguments without exactly one '=' map to their first piece, so sampleTest
                ' becomes sampleTest=sampleTest and a=b=c becomes a=a.
                params.Add(strArray(0), strArray(0))
            End If
        Next
        If Not params.ContainsKey("PAS") Or Not params.ContainsKey("INDEX_KEY") Then
            Throw New Exception("未傳入正確之參數")
        End If
    End Sub
    ''' <summary>
    ''' Main Module
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub main()

        Try
            If My.Application.CommandLineArgs.Count <> 0 Then
                parseParams()
                execApp()
            Else
                Throw New Exception("未傳入正確之參數")
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "建築執照申請書表系統", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Module
