Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds Form1 as the program does, shows it, and acts on it as a user: raises a control's
''' events through its own On... method, and answers the message boxes and file dialogs that
''' Mono shows.
''' </summary>
Public Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As Form1
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private WithEvents timer As New Timer With {.Interval = 50}
    Private Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Starts as the program does, with the settings as they were last saved.</summary>
    Public Sub New()
        WindowsApplication1.My.MySettings.Default.Reload()
        Form = New Form1()
        Form.Show()
        Application.DoEvents()
        timer.Start()
    End Sub

    Public ReadOnly Property Master As WindowsApplication1.PBObjects.Master_BS_Data
        Get
            Return GetType(Form1).GetField("BS_Master", Hidden).GetValue(Form)
        End Get
    End Property

    ''' <summary>Raises an event of a control as the control itself does, e.g. Raise(button, "Click").</summary>
    Public Sub Raise(ByVal control As Control, ByVal name As String, Optional ByVal args As EventArgs = Nothing)
        control.GetType().GetMethod("On" & name, Hidden).Invoke(control, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Answers the next dialogs in turn: a message box with the button of that text, a file dialog
    ''' with that file name. A dialog with no answer left is closed with its first or cancel button.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray replies() As String)
        For Each reply In replies
            answers.Enqueue(reply)
        Next
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each box As Form In New ArrayList(Application.OpenForms)
            If box.GetType().Name = "MessageBoxForm" Then
                Messages.Add(box.GetType().GetField("msgbox_text", Hidden).GetValue(box))
                Dim buttons() As Button = box.GetType().GetField("buttons", Hidden).GetValue(box)
                Dim reply = If(answers.Count > 0, answers.Dequeue(), buttons(0).Text)
                buttons.First(Function(button) button IsNot Nothing AndAlso button.Text = reply).PerformClick()
            End If
        Next
        For Each dialog As FileDialog In {Form.OpenFileDialog1, Form.OpenFileDialog2, Form.SaveFileDialog1, Form.SaveFileDialog2}
            Dim shown As Form = GetType(FileDialog).GetField("form", Hidden).GetValue(dialog)
            If shown Is Nothing OrElse Not shown.Visible Then Continue For
            If answers.Count = 0 Then
                CType(GetType(FileDialog).GetField("cancelButton", Hidden).GetValue(dialog), Button).PerformClick()
            Else
                CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = answers.Dequeue()
                CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        Form.Dispose()
    End Sub
End Class
