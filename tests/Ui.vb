Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived UI thread, where the program's main form (its default
''' instance, as the program itself creates it) lives.
''' </summary>
Public NotInheritable Class Ui
    Private Shared ReadOnly Work As New BlockingCollection(Of Action)
    Private Shared ReadOnly Worker As Thread = StartWorker()

    Private Shared Function StartWorker() As Thread
        Dim Runner As New Thread(Sub()
                                   For Each Job As Action In Work.GetConsumingEnumerable()
                                       Job()
                                   Next
                               End Sub)
        Runner.IsBackground = True
        Runner.SetApartmentState(ApartmentState.STA)
        Runner.Start()
        Return Runner
    End Function

    Public Shared Sub Run(ByVal Job As Action)
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Job()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             Done.Set()
                         End Try
                     End Sub)
            Done.Wait()
        End Using
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    Private Shared Shown As Boolean

    ''' <summary>Closes the main form, so that the next use starts the program anew.</summary>
    Public Shared Sub Restart()
        If Shown Then ElleRa.My.MyProject.Forms.mainForm = Nothing
        Shown = False
    End Sub

    ''' <summary>The main form, created and shown the first time, with a fresh settings file.</summary>
    Public Shared ReadOnly Property Form As ElleRa.mainForm
        Get
            If Not Shown Then
                If IO.File.Exists(SettingsFile) Then IO.File.Delete(SettingsFile)
                ElleRa.My.MyProject.Forms.mainForm.Show()
                Shown = True
            End If
            Return ElleRa.My.MyProject.Forms.mainForm
        End Get
    End Property

    Public Shared ReadOnly Property SettingsFile As String
        Get
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "VIDEXGSM", "ZENNONIASettings.dat")
        End Get
    End Property

    ''' <summary>A private field of the main form, such as its data list fVXDatFiles.</summary>
    Public Shared Function Hidden(Of T)(ByVal Name As String) As T
        Return Hidden(Of T)(Form, Name)
    End Function

    ''' <summary>A private field of another object, such as a PrintDialog's buttons.</summary>
    Public Shared Function Hidden(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    ''' <summary>Raises a control's event the way Windows Forms does (OnLeave, OnKeyDown, OnScroll, OnClick...).</summary>
    Public Shared Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
    End Sub

    ''' <summary>
    ''' File > New with unsaved edits dropped. With a Choice the panel is taken off line first
    ''' (Refresh List) and the panel type is answered with it (Yes VX2, No VX1, OK VX3); with None
    ''' the link and panel type stay.
    ''' </summary>
    Public Shared Sub NewList(ByVal Choice As DialogResult)
        If Choice <> DialogResult.None Then Form.commRefreshButton.PerformClick()
        Hidden(Of ElleRa.VXdatFiles)("fVXDatFiles").FlagSaveRequired = False
        Using New Dialogs(Choice)
            Form.NewMenuItem.PerformClick()
        End Using
    End Sub

    Public Shared Sub Wait(ByVal Milliseconds As Integer, ByVal Until As Func(Of Boolean))
        Dim Deadline As Date = Now.AddMilliseconds(Milliseconds)
        Do Until Until() OrElse Now > Deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub
End Class

''' <summary>
''' While in use, answers every modal box the program opens (message boxes, PanelTypeDialog,
''' VXPrint) with the given choice, after keeping its text and letting the test look at it.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Handled As HashSet(Of Form)
    Private ReadOnly Clock As New System.Windows.Forms.Timer With {.Interval = 300}
    Private ReadOnly Choice As DialogResult
    Private ReadOnly Inspect As Action(Of Form)

    Public Sub New(Optional ByVal Choice As DialogResult = DialogResult.OK, Optional ByVal Inspect As Action(Of Form) = Nothing, Optional ByVal Handled As HashSet(Of Form) = Nothing)
        Me.Choice = Choice
        Me.Inspect = Inspect
        Me.Handled = If(Handled, New HashSet(Of Form))
        AddHandler Clock.Tick, AddressOf Answer
        Clock.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not Box.Modal OrElse Not Handled.Add(Box) Then Continue For
            Texts.Add(String.Join(" ", From Found In Box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                                       Where Found.FieldType Is GetType(String) Select CStr(Found.GetValue(Box))))
            If Inspect IsNot Nothing Then
                ' Mono keeps the last answer of a form shown again; cleared, any answer after the
                ' inspection is the inspection's own.
                Box.DialogResult = DialogResult.None
                ' A timer does not tick again inside its own Tick, so a second one, with the same
                ' inspection, answers the boxes that the inspection opens.
                Using Nested As New Dialogs(Choice, Inspect, Handled)
                    Inspect(Box)
                    Texts.AddRange(Nested.Texts)
                End Using
            End If
            ' Once answered, a box is answered again when it is shown again (a PrintDialog keeps
            ' its form).
            Handled.Remove(Box)
            ' A box that the inspection has answered itself keeps that answer.
            If Inspect IsNot Nothing AndAlso Box.DialogResult <> DialogResult.None Then Continue For
            If TypeOf Box Is ElleRa.PanelTypeDialog Then
                Dim TypeBox As ElleRa.PanelTypeDialog = CType(Box, ElleRa.PanelTypeDialog)
                Select Case Choice
                    Case DialogResult.Yes : TypeBox.OK_Button.PerformClick()
                    Case DialogResult.No : TypeBox.Cancel_Button.PerformClick()
                    Case Else : TypeBox.BuFun104.PerformClick()
                End Select
            Else
                Box.DialogResult = Choice
                Box.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Stop()
        Clock.Dispose()
    End Sub
End Class
