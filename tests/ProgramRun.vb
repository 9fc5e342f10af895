Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own start (My.Application.Run) on a thread of its own, so that each run
''' gets a new main form, and drives it from the main form's Shown event. The dialogs that open
''' meanwhile are answered from a timer, by Answer, and their texts are kept in Dialogs.
''' </summary>
Friend Class ProgramRun
    ''' <summary>What each dialog showed: "box: text", "input: prompt", "error: text", …</summary>
    Public ReadOnly Dialogs As New List(Of String)
    ''' <summary>Answers a dialog; returns False to leave it to the default answer.</summary>
    Public Answer As Func(Of Form, Boolean) = Function(f) False
    Public InputText As String = "Tester"
    Private _failure As Exception

    ''' <summary>Starts from saved settings and results removed, as on a first start.</summary>
    Public Shared Sub ClearSavedState()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Gilgame", False)
        Dim soubor As String = ResultsFile()
        If IO.File.Exists(soubor) Then IO.File.Delete(soubor)
    End Sub

    Public Shared Function ResultsFile() As String
        Return AppRegistry.NormalizePath(Application.UserAppDataPath) & StringDecoder.DecodeString(-1785279033)
    End Function

    Public Sub Run(ByVal drive As Action(Of Form1), ParamArray args() As String)
        Dim vlakno As New Thread(Sub() RunOnThread(drive, args))
        vlakno.SetApartmentState(ApartmentState.STA)
        vlakno.Start()
        If Not vlakno.Join(90000) Then
            vlakno.Abort()
            Throw New TimeoutException("The program did not end; dialogs: " & String.Join(" / ", Dialogs))
        End If
        If _failure IsNot Nothing Then Throw New Exception("Run failed; dialogs: " & String.Join(" / ", Dialogs), _failure)
    End Sub

    Private Sub RunOnThread(ByVal drive As Action(Of Form1), ByVal args() As String)
        Dim chyba As ThreadExceptionEventHandler = Sub(s, e) Fail(e.Exception)
        Dim odpovidac As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler odpovidac.Tick, AddressOf AnswerDialogs
        AddHandler Application.ThreadException, chyba
        Try
            Dim hlavni As Form1 = Global.Gilgameš.My.MyProject.Forms.Form1
            AddHandler hlavni.Shown, Sub()
                                         Try
                                             If drive IsNot Nothing Then drive(hlavni)
                                         Catch ex As Exception
                                             Fail(ex)
                                         End Try
                                         If Not hlavni.IsDisposed Then hlavni.Close()
                                     End Sub
            odpovidac.Start()
            Global.Gilgameš.My.MyProject.Application.Run(args)
        Catch ex As Exception
            Fail(ex)
        Finally
            odpovidac.Dispose()
            RemoveHandler Application.ThreadException, chyba
        End Try
    End Sub

    Private Sub Fail(ByVal ex As Exception)
        If _failure Is Nothing Then _failure = ex
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each okno As Form In New ArrayList(Application.OpenForms)
            If TypeOf okno Is Form1 OrElse Not okno.Visible OrElse okno.Tag = "answered" Then Continue For
            okno.Tag = "answered"
            If TypeOf okno Is MessageDialog Then
                Dialogs.Add("box: " & CType(okno, MessageDialog).PromptLabel.Text)
            ElseIf TypeOf okno Is InputDialog Then
                Dialogs.Add("input: " & CType(okno, InputDialog).PromptLabel.Text)
            ElseIf TypeOf okno Is ErrorForm Then
                Dialogs.Add("error: " & CType(okno, ErrorForm).msg)
            Else
                Dialogs.Add("form: " & okno.GetType().Name)
            End If
            If Answer(okno) Then Continue For
            ' The default answers: OK and Yes, a name typed in, an error report cancelled.
            If TypeOf okno Is MessageDialog Then
                CType(okno, MessageDialog).OkButton.PerformClick()
            ElseIf TypeOf okno Is InputDialog Then
                CType(okno, InputDialog).InputBox.Text = InputText
                CType(okno, InputDialog).OkButton.PerformClick()
            ElseIf TypeOf okno Is ErrorForm Then
                CType(okno, ErrorForm).CancelButton.PerformClick()
            Else
                okno.Close()
            End If
        Next
    End Sub

    ''' <summary>The dialogs shown whose text starts with the given one.</summary>
    Public Function Shown(ByVal zacatek As String) As Integer
        Return Dialogs.FindAll(Function(d) d.StartsWith(zacatek)).Count
    End Function

    ''' <summary>A private field of the main form.</summary>
    Public Shared Function Field(ByVal hlavni As Form1, ByVal jmeno As String) As Object
        Return GetType(Form1).GetField(jmeno, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(hlavni)
    End Function

    Public Shared Sub SetField(ByVal hlavni As Form1, ByVal jmeno As String, ByVal hodnota As Object)
        GetType(Form1).GetField(jmeno, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(hlavni, hodnota)
    End Sub

    ''' <summary>Calls a private or protected method of a form or control.</summary>
    Public Shared Function Invoke(ByVal cil As Object, ByVal jmeno As String, ParamArray args() As Object) As Object
        Dim typ As Type = cil.GetType()
        While typ IsNot Nothing
            For Each metoda As MethodInfo In typ.GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                If metoda.Name = jmeno AndAlso metoda.GetParameters().Length = args.Length Then Return metoda.Invoke(cil, args)
            Next
            typ = typ.BaseType
        End While
        Throw New MissingMethodException(jmeno)
    End Function

    ''' <summary>The main menu's button with the given caption.</summary>
    Public Shared Function MenuButton(ByVal hlavni As Form1, ByVal popis As String) As Button
        For i As Integer = 1 To 7
            Dim tlacitko As Control = hlavni.Controls("mnu_" & i)
            If tlacitko IsNot Nothing AndAlso tlacitko.Text = popis Then Return tlacitko
        Next
        Throw New InvalidOperationException("No menu button " & popis)
    End Function

    ''' <summary>Lets the program's timers run for a while, or until the condition holds.</summary>
    Public Shared Sub Wait(ByVal milisekundy As Integer, Optional ByVal dokud As Func(Of Boolean) = Nothing)
        Dim konec As Date = Now.AddMilliseconds(milisekundy)
        While Now < konec AndAlso (dokud Is Nothing OrElse Not dokud())
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Class
