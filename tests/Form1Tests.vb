Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Drives the real Form1 as Main does: Application.Run on a thread of its own, over the registry
''' that MONO_REGISTRY_PATH and HOME point at. Its message boxes are answered from Answers, and
''' the texts they showed are kept in Boxes.
''' </summary>
Public Class Form1Tests
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly Boxes As New List(Of String)
    Private Form As Form1

    ' Runs Form1 on the given model. Steps run once it is shown; then it is closed, answering Yes.
    Private Sub Run(model As String, Optional steps As Action = Nothing)
        Registry.SetValue("HKEY_LOCAL_MACHINE\Ident", "OrigName", model)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Form = New Form1()
                Dim answerer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                AddHandler answerer.Tick, AddressOf Answer
                If steps IsNot Nothing Then
                    AddHandler Form.Shown,
                        Sub()
                            Try
                                steps()
                            Catch ex As Exception
                                failure = ex
                            End Try
                            If Not Form.IsDisposed Then Answers.Enqueue(DialogResult.Yes) : Form.Close()
                        End Sub
                End If
                Application.Run(Form)
                answerer.Dispose()
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Assert.True(ui.Join(60000), "Form1 did not close")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Answers the message box that is open, if any, with the next answer, or Cancel.
    Private Sub Answer(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                Boxes.Add(box.GetType().GetField("msgbox_text", Flags).GetValue(box))
                box.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Cancel)
                Return
            End If
        Next
    End Sub

    Private Function Control(Of T)(name As String) As T
        Return GetType(Form1).GetField("_" + name, Flags).GetValue(Form)
    End Function

    ' Clicks the named button, answering the message boxes it shows in order.
    Private Sub Click(name As String, ParamArray replies() As DialogResult)
        For Each reply In replies
            Answers.Enqueue(reply)
        Next
        Control(Of Button)(name).PerformClick()
        Assert.Empty(Answers)
    End Sub

    <Fact>
    Public Sub StartsOnlyOnItsOwnModels()
        Run("SPH-M4650",
            Sub()
                Assert.True(Form.Visible)
                Assert.True(Control(Of Panel)("pnlButtons").Enabled)
                For Each panel In {"pnlCamPath", "pnlCamMute", "pnlBattNo", "pnlTouch", "pnlSOS", "pnlDataMsg", "pnlSDCard", "pnlSoftKey", "pnlLcdDim", "pnlAbout"}
                    Assert.False(Control(Of Panel)(panel).Visible, panel)
                Next
                Assert.Empty(Boxes)
            End Sub)
        Boxes.Clear()
        Run("SPH-M8200")
        Assert.Equal({"이 프로그램은 SPH-M465X 모델만 지원합니다."}, Boxes)
    End Sub
End Class
