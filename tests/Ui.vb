<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as the program runs: MainWindow shown on a UI thread of the test's own, whose
''' My.Forms default instances are the test's, in a new working folder.
''' </summary>
Friend Module Ui
    Friend ReadOnly Output As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>A font that the forms' font lists hold.</summary>
    Friend ReadOnly FontName As String = New Drawing.Text.InstalledFontCollection().Families(0).Name

    Friend ReadOnly Property Forms As DalreLia.My.MyProject.MyForms
        Get
            Return DalreLia.My.MyProject.Forms
        End Get
    End Property

    Sub Run(ByVal body As Action(Of MainWindow))
        Dim failure As Exception = Nothing
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Environment.CurrentDirectory = folder
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    Forms.MainWindow.Show()
                    body(Forms.MainWindow)
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        Assert.True(thread.Join(60000), "the test did not end")
        Environment.CurrentDirectory = Output
        IO.Directory.Delete(folder, True)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Lets the UI thread handle its messages and timers for a while.</summary>
    Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>Writes a sheet file into the working folder's "Song Sheets", as the program saves one.</summary>
    Sub WriteSheet(ByVal name As String, ByVal title As String, ByVal chorus As String, ByVal ParamArray verses() As String)
        Dim text As String = "<Font>" & FontName & "</Font><FonSize>12</FonSize><ChorReq>" & If(chorus Is Nothing, 0, 1) & "</ChorReq><SubChorReq>0</SubChorReq><Verse>" & verses.Length & "</Verse>" & vbNewLine & "<Tit>" & title & "</Tit>" & vbNewLine
        If chorus IsNot Nothing Then text &= "<Chor>" & chorus & "</Chor>" & vbNewLine
        For i As Integer = 1 To verses.Length
            text &= "<Ver" & i & ">" & verses(i - 1) & "</Ver" & i & ">" & vbNewLine
        Next
        WriteRtf(name, text)
    End Sub

    Sub WriteRtf(ByVal name As String, ByVal text As String)
        Dim path As String = IO.Path.GetFullPath(IO.Path.Combine("Song Sheets", name & SheetExtension))
        Using rtb As New RichTextBox With {.Text = text}
            rtb.SaveFile(path, RichTextBoxStreamType.RichText)
        End Using
    End Sub

    Function ReadRtf(ByVal path As String) As String
        Using rtb As New RichTextBox
            rtb.LoadFile(path, RichTextBoxStreamType.RichText)
            Return rtb.Text
        End Using
    End Function

    ''' <summary>The extension that the save dialogs' Filter names.</summary>
    Function SheetExtension() As String
        Using dialog As New NewSongSheet
            Return IO.Path.GetExtension(dialog.SaveFileDialog1.Filter.Split("|"c)(1))
        End Using
    End Function
End Module

''' <summary>
''' Answers each modal form that the program opens, from a WinForms timer as a user would: its
''' accept button is clicked (a file dialog's FileName is set beforehand). Keeps what each
''' message box said.
''' </summary>
Friend Class Dialogs
    Implements IDisposable
    Friend ReadOnly Said As New List(Of String)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents Timer As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If form.Modal AndAlso form.Visible AndAlso answered.Add(form) Then
                Dim message = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If message IsNot Nothing Then Said.Add(message.GetValue(form))
                form.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
