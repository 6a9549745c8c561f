<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the forms on one thread with a message loop of its own, as the program does: My.Forms
''' keeps one default instance per thread, so every test reaches the windows from this thread.
''' </summary>
Friend Module Ui
    Private ReadOnly Pump As Control = StartPump()

    Private Function StartPump() As Control
        Dim Created As Control = Nothing
        Dim Ready As New ManualResetEventSlim()
        Dim FormsThread As New Thread(Sub()
                                          Created = New Control()
                                          Created.CreateControl()
                                          Ready.Set()
                                          Application.Run()
                                      End Sub)
        FormsThread.IsBackground = True
        FormsThread.SetApartmentState(ApartmentState.STA)
        FormsThread.Start()
        Ready.Wait()
        Return Created
    End Function

    ''' <summary>
    ''' Runs Action on the forms' thread. Every modal box it opens is answered with Answer, and
    ''' the boxes come back in order as "title: text".
    ''' </summary>
    Public Function Run(Action As Action, Optional Answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim Shown As New List(Of String)
        Pump.Invoke(Sub()
                        Dim Answered As New HashSet(Of Form)
                        Using Answerer As New Windows.Forms.Timer() With {.Interval = 50}
                            AddHandler Answerer.Tick,
                                Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Box.Modal AndAlso Answered.Add(Box) Then
                                            Dim Text = Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                            Shown.Add(Box.Text & ": " & CStr(Text?.GetValue(Box)))
                                            Box.DialogResult = Answer
                                        End If
                                    Next
                                End Sub
                            Answerer.Start()
                            Action()
                        End Using
                    End Sub)
        Return Shown
    End Function

    ''' <summary>
    ''' Resets the settings, lets Saved change them, and opens a new main window, shown so that its
    ''' Load applies slot 1. The windows of an earlier test are closed. Call it on the forms' thread.
    ''' </summary>
    Public Function Fresh(Optional Saved As Action(Of Global.MadFoton2.My.MySettings) = Nothing) As Global.MadFoton2.MadFoton2
        Global.MadFoton2.My.Settings.Reset()
        Saved?.Invoke(Global.MadFoton2.My.Settings)
        Global.MadFoton2.My.Forms.SalvarCargar = Nothing
        Global.MadFoton2.My.Forms.MadFoton2 = Nothing
        Dim Main = Global.MadFoton2.My.Forms.MadFoton2
        Main.Show()
        Return Main
    End Function

    ''' <summary>
    ''' Opens Salvar/Cargar from the main window's button and returns it.
    ''' </summary>
    Public Function Open(Main As Global.MadFoton2.MadFoton2) As Global.MadFoton2.SalvarCargar
        Main.BSaCa.PerformClick()
        Return Global.MadFoton2.My.Forms.SalvarCargar
    End Function

    ''' <summary>
    ''' Raises a control's event the way a user's action does, through its protected On method.
    ''' </summary>
    Public Sub Raise(Target As Control, OnMethod As String, Args As EventArgs)
        Target.GetType().GetMethod(OnMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub
End Module
