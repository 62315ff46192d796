Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs the program's code on one UI thread with a message loop, as the program itself runs, and answers
''' the modal dialogs it opens: message boxes with the next queued answer (else their first button), the
''' program's own dialogs with the next queued handler (else they are cancelled and noted).
''' </summary>
Public Module Oberflaeche

    Public ReadOnly Meldungen As New List(Of String)
    Public ReadOnly Antworten As New Queue(Of DialogResult)
    Public ReadOnly Dialoge As New Queue(Of Action(Of Form))

    Private _ui As Form
    Private ReadOnly _bearbeitet As New Dictionary(Of Form, Date)

    Public Sub Ausfuehren(aktion As Action)
        If _ui Is Nothing Then Starten()
        Dim fehler As Exception = Nothing
        Dim fertig As New ManualResetEvent(False)
        _ui.BeginInvoke(Sub()
                            Try
                                aktion()
                            Catch ex As Exception
                                fehler = ex
                            Finally
                                ' Answers a test queued but did not use must not answer the next test's dialogs.
                                Dialoge.Clear()
                                Antworten.Clear()
                                fertig.Set()
                            End Try
                        End Sub)
        If Not fertig.WaitOne(TimeSpan.FromMinutes(3)) Then
            ' A dialog nobody answers would stop the whole run: every open dialog is closed and the test fails.
            _ui.BeginInvoke(Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                    f.Close()
                                Next
                            End Sub)
            fertig.WaitOne(TimeSpan.FromSeconds(30))
            Throw New TimeoutException("the test's program code did not end within 3 minutes; open dialogs were closed")
        End If
        If fehler IsNot Nothing Then Throw New Exception(fehler.Message, fehler)
    End Sub

    ''' <summary>Lets the message loop run for a while (timers, BeginInvoke).</summary>
    Public Sub Warten(ms As Integer)
        Dim bis = Date.Now.AddMilliseconds(ms)
        While Date.Now < bis
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Private Sub Starten()
        ' Mono's file dialogs start on the user's desktop folder and refuse to save while it is missing.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Dim bereit As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                _ui = New Form With {.ShowInTaskbar = False, .Opacity = 0}
                                Dim h = _ui.Handle
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf Antworten_Tick
                                timer.Start()
                                bereit.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        bereit.WaitOne()
    End Sub

    Private Sub Antworten_Tick(sender As Object, e As EventArgs)
        ' A dialog form that was closed or hidden may be shown again (Mono reuses a file dialog's form): it is new then.
        For Each weg In _bearbeitet.Keys.Where(Function(x) x.IsDisposed OrElse Not x.Visible).ToList()
            _bearbeitet.Remove(weg)
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If _bearbeitet.ContainsKey(f) Then
                ' A dialog the test answered but that stays open would stop the run: it is noted and closed.
                If Date.Now > _bearbeitet(f).AddSeconds(20) Then
                    _bearbeitet(f) = Date.MaxValue.AddDays(-1)
                    Meldungen.Add("Dialog blieb offen: " & f.GetType().Name)
                    f.Close()
                End If
                Continue For
            End If
            _bearbeitet(f) = Date.Now
            Dim typ = f.GetType()
            If typ.FullName.EndsWith("MessageBoxForm") Then
                Meldungen.Add(CStr(typ.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim knoepfe = CType(typ.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
                ' Mono's message box buttons set the form's DialogResult in their Click, so a queued answer is set there.
                If Antworten.Count > 0 Then f.DialogResult = Antworten.Dequeue() Else knoepfe.First(Function(b) b IsNot Nothing).PerformClick()
            ElseIf Dialoge.Count > 0 Then
                ' Posted, so the tick ends first: Mono fires no tick while one runs, and the answer may open further dialogs.
                Dim antwort = Dialoge.Dequeue()
                f.BeginInvoke(Sub() antwort(f))
            Else
                Meldungen.Add("unerwarteter Dialog: " & typ.Name)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

End Module
