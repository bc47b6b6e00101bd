''' <summary>
''' Test helpers. The tests run one after the other on one thread of their own, with a Windows
''' Forms message loop, as the program's UI thread; after each test its forms are disposed, so
''' that the next one starts with new default instances.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Aide
    Private ReadOnly travaux As New Concurrent.BlockingCollection(Of Action)
    Private ui As Threading.Thread

    Sub Fenetres(corps As Action)
        If ui Is Nothing Then
            ui = New Threading.Thread(
                Sub()
                    Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                    For Each travail In travaux.GetConsumingEnumerable()
                        travail()
                    Next
                End Sub) With {.IsBackground = True}
            ui.SetApartmentState(Threading.ApartmentState.STA)
            ui.Start()
        End If
        Dim erreur As Exception = Nothing
        Dim fini As New Threading.ManualResetEvent(False)
        travaux.Add(Sub()
                        Try
                            corps()
                        Catch ex As Exception
                            erreur = ex
                        End Try
                        For Each p In My.Forms.GetType().GetProperties()
                            p.SetValue(My.Forms, Nothing)
                        Next
                        fini.Set()
                    End Sub)
        If Not fini.WaitOne(60000) Then Throw New TimeoutException("Fenêtres bloquées")
        If erreur IsNot Nothing Then Throw New Exception(erreur.Message, erreur)
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds, 15 s at most.
    ''' </summary>
    Sub Attendre(condition As Func(Of Boolean))
        Dim fin = Date.Now.AddSeconds(15)
        While Not condition()
            If Date.Now > fin Then Throw New TimeoutException("Condition jamais remplie")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Runs the action from the message loop of the modal dialog about to open.
    ''' </summary>
    Sub Puis(action As Action)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               action()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs the action on the first visible form that the test looks for: a message box or a
    ''' file dialog, whose forms the program doesn't name.
    ''' </summary>
    Sub Quand(cherche As Func(Of Form, Boolean), action As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso cherche(x))
                               If f Is Nothing Then Exit Sub
                               t.Dispose()
                               action(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Closes the next message box, and gives its text.
    ''' </summary>
    Function Message() As Func(Of String)
        Dim texte As String = Nothing
        Quand(Function(f) f.GetType().Name = "MessageBoxForm",
              Sub(f)
                  texte = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                  f.Close()
              End Sub)
        Return Function() texte
    End Function

    ''' <summary>
    ''' A new copy of the README's example files, with the settings pointed at them.
    ''' </summary>
    ReadOnly Property Racine As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))

    Function Exemple() As String
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "PayE.Tests")
        If IO.Directory.Exists(d) Then IO.Directory.Delete(d, True)
        IO.Directory.CreateDirectory(d)
        Dim source = IO.Path.Combine(Racine, "exemple")
        For Each f In IO.Directory.GetFiles(source)
            IO.File.Copy(f, IO.Path.Combine(d, IO.Path.GetFileName(f)))
        Next
        My.Settings.cheminDR = IO.Path.Combine(d, "compte.txt")
        My.Settings.cheminP = IO.Path.Combine(d, "fournisseurs.txt")
        My.Settings.chemTD = IO.Path.Combine(d, "debits.txt")
        My.Settings.ChemTC = IO.Path.Combine(d, "credits.txt")
        My.Settings.CheckENRetOPENparDEFAUT = True
        My.Settings.DarkTheme = False
        My.Settings.SHOWerror = False
        Return d
    End Function

    ''' <summary>
    ''' Starts the program as My.Application does, and returns once the splash has closed.
    ''' </summary>
    Sub Demarrer()
        Application.Run(FrmChargement)
    End Sub
End Module
