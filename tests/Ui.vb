<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies one after another on one thread, as the program's forms and their default
''' instances live on the thread that made them; WaitFor and Boxes pump its messages.
''' </summary>
Module Ui

    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private Worker As Threading.Thread

    Sub Run(ByVal body As Action)
        If Worker Is Nothing Then
            Worker = New Threading.Thread(Sub()
                                              For Each a In Work.GetConsumingEnumerable()
                                                  a()
                                              Next
                                          End Sub)
            Worker.IsBackground = True
            Worker.SetApartmentState(Threading.ApartmentState.STA)
            Worker.Start()
        End If
        Dim fault As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         fault = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If fault IsNot Nothing Then Throw New Exception(fault.Message, fault)
    End Sub

    Function StartForm() As BUC_EP001_1.Form1
        Return BUC_EP001_1.My.MyProject.Forms.Form1
    End Function

    Function Panel() As BUC_EP001_1.Form2
        Return BUC_EP001_1.My.MyProject.Forms.Form2
    End Function

    ''' <summary>Connects to COM1 through Form1, as a user does, unless Form2 is already up.</summary>
    Sub Connect()
        If BUC_EP001_1.Module1.objCom IsNot Nothing AndAlso BUC_EP001_1.Module1.objCom.IsOpen AndAlso Panel().Visible Then Exit Sub
        StartForm().Show()
        StartForm().ComboBox1.Text = "COM1"
        StartForm().Button1.PerformClick()
        Assert.True(WaitFor(Function() Panel().Visible))
    End Sub

    ''' <summary>Presses a button and lets Timer1 read the reply.</summary>
    Sub Press(ByVal b As Button)
        b.PerformClick()
        Settle()
    End Sub

    ''' <summary>Sets the transmit switch without sending, with Command checked as DecResp does.</summary>
    Sub SetSwitchQuietly(ByVal isOn As Boolean)
        Panel().CommandSwitch.Checked = True
        Panel().TransmitSwitch.Checked = isOn
        Panel().CommandSwitch.Checked = False
    End Sub

    Sub Settle()
        WaitFor(Function() Not Panel().Timer1.Enabled)
    End Sub

    ''' <summary>The texts of the nine decoded fields, Data01 to Data09.</summary>
    Function Fields() As String()
        Dim p = Panel()
        Return {p.Data01TextBox, p.Data02TextBox, p.Data03TextBox, p.Data04TextBox, p.Data05TextBox,
                p.Data06TextBox, p.Data07TextBox, p.Data08TextBox, p.Data09TextBox}.Select(Function(f) f.Text).ToArray()
    End Function

    Function Lines(ParamArray ByVal l() As String) As String
        Return Join(l, vbNewLine)
    End Function

    ''' <summary>Lets the message loop run until the condition holds or the time is up.</summary>
    Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 2000) As Boolean
        Dim until As Date = Now.AddMilliseconds(ms)
        Do Until cond() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return cond()
    End Function

    ''' <summary>Runs the action, closing each message box it shows; returns their texts.</summary>
    Function Boxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            texts.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                            f.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Stop()
        End Try
        Return texts
    End Function

End Module
