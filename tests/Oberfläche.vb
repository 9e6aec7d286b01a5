Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Englisch_Vokabel_Lernprogramm.My

''' <summary>
''' Führt die Schritte der Tests auf einem eigenen Oberflächen-Thread aus, wie im Programm, und
''' bedient dort Meldungen und Dialoge, die der Programmcode modal öffnet.
''' </summary>
Public Module Oberfläche
    Private Steuerung As Control
    Private Oberflächenthread As Thread
    Private ReadOnly Sperre As New Object
    Private ReadOnly Dialoge As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Antworten As New Queue(Of DialogResult)
    ''' <summary>Texte aller Meldungen, die seit dem Start des Tests erschienen sind.</summary>
    Public ReadOnly Meldungen As New List(Of String)
    Private Fehler_im_Dialog As Exception
    Private ReadOnly Gesehen As New HashSet(Of Form)

    Public Sub Ausführen(ByVal Arbeit As Action)
        SyncLock Sperre
            ' Beendet der Programmcode die Anwendung (Application.Exit), endet auch dieser Thread.
            If Steuerung Is Nothing OrElse Not Oberflächenthread.IsAlive Then
                Dim Bereit As New ManualResetEvent(False)
                Dim t As New Thread(Sub()
                                        Steuerung = New Control()
                                        Steuerung.CreateControl()
                                        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 50}
                                        AddHandler Uhr.Tick, AddressOf Dialoge_bedienen
                                        Uhr.Start()
                                        Bereit.Set()
                                        System.Windows.Forms.Application.Run()
                                    End Sub)
                t.SetApartmentState(ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                Oberflächenthread = t
                Bereit.WaitOne()
            End If
        End SyncLock
        Dim Fehler As Exception = Nothing
        Dim Fertig As New ManualResetEvent(False)
        Steuerung.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        Arbeit()
                                                    Catch ex As Exception
                                                        Fehler = ex
                                                    Finally
                                                        Fertig.Set()
                                                    End Try
                                                End Sub))
        If Not Fertig.WaitOne(TimeSpan.FromSeconds(60)) Then
            ' Ein Fenster wartet auf eine Bedienung, die der Test nicht vorsieht: schließen, damit es weitergeht.
            Steuerung.BeginInvoke(New MethodInvoker(Sub()
                                                        For Each f As Form In New List(Of Form)(System.Windows.Forms.Application.OpenForms.Cast(Of Form)())
                                                            If f.Modal Then f.Close()
                                                        Next
                                                    End Sub))
            Fertig.WaitOne(TimeSpan.FromSeconds(10))
            Throw New TimeoutException("Ein Fenster blieb offen: " & String.Join(", ", Meldungen))
        End If
        If Fehler Is Nothing Then Fehler = Fehler_im_Dialog
        Fehler_im_Dialog = Nothing
        If Fehler IsNot Nothing Then ExceptionDispatchInfo.Capture(Fehler).Throw()
    End Sub

    ''' <summary>Startet Arbeit auf dem Oberflächen-Thread, ohne auf ihr Ende zu warten, etwa einen modalen Dialog.</summary>
    Public Sub Beginnen(ByVal Arbeit As Action)
        Ausführen(Sub() Steuerung.BeginInvoke(New MethodInvoker(Sub()
                                                                    Try
                                                                        Arbeit()
                                                                    Catch ex As Exception
                                                                        Fehler_im_Dialog = ex
                                                                    End Try
                                                                End Sub)))
    End Sub

    ''' <summary>Wartet, bis der Programmcode die Anwendung mit Application.Exit beendet hat.</summary>
    Public Sub Auf_Programmende_warten()
        Assert.True(Oberflächenthread.Join(TimeSpan.FromSeconds(10)))
    End Sub

    ''' <summary>Beantwortet die nächste Meldung mit dieser Schaltfläche (sonst OK).</summary>
    Public Sub Meldung_beantworten(ByVal Antwort As DialogResult)
        Antworten.Enqueue(Antwort)
    End Sub

    ''' <summary>Bedient das nächste Fenster vom Typ T, sobald es sichtbar ist.</summary>
    Public Sub Bei_Dialog(Of T As Form)(ByVal Aktion As Action(Of T))
        Dialoge.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Aktion(CType(f, T))))
    End Sub

    ''' <summary>
    ''' Läuft im Takt der Uhr: beantwortet Meldungen und übergibt offene Fenster ihrer Bedienung, die
    ''' danach außerhalb des Takts läuft, damit sie selbst wieder Meldungen öffnen kann.
    ''' </summary>
    Private Sub Dialoge_bedienen(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In New List(Of Form)(System.Windows.Forms.Application.OpenForms.Cast(Of Form)())
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Meldungen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Antworten.Count > 0, Antworten.Dequeue(), DialogResult.OK)
                Exit Sub
            End If
            ' Bedient wird ein Fenster erst, wenn es schon einen Takt lang offen ist und seine Anzeige fertig ist.
            If Not Gesehen.Contains(f) Then
                Gesehen.Add(f)
                Continue For
            End If
            For Each Dialog As KeyValuePair(Of Type, Action(Of Form)) In Dialoge
                If Dialog.Key Is f.GetType() Then
                    Gesehen.Remove(f)
                    Dialoge.Remove(Dialog)
                    Dim Fenster As Form = f
                    Dim Bedienung As Action(Of Form) = Dialog.Value
                    Steuerung.BeginInvoke(New MethodInvoker(Sub()
                                                                Try
                                                                    Bedienung.Invoke(Fenster)
                                                                Catch ex As Exception
                                                                    ' Der Fehler geht an den Test; das Fenster wird geschlossen.
                                                                    Fehler_im_Dialog = ex
                                                                    Fenster.Close()
                                                                End Try
                                                            End Sub))
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>Schließt alle Fenster und setzt Einstellungen und Standardinstanzen zurück.</summary>
    Public Sub Aufräumen()
        Ausführen(Sub()
                      Dialoge.Clear()
                      Gesehen.Clear()
                      Antworten.Clear()
                      Meldungen.Clear()
                      Dim Formulare As Object = MyProject.Forms
                      For Each Standardinstanz As FieldInfo In Formulare.GetType().GetFields()
                          Dim f As Form = TryCast(Standardinstanz.GetValue(Formulare), Form)
                          If f Is Nothing Then Continue For
                          If TypeOf f Is Form1 Then CType(f, Form1).SQL_Verbindung_beenden()
                          Standardinstanz.SetValue(Formulare, Nothing)
                          f.Dispose()
                      Next
                      MySettings.Default.Reset()
                  End Sub)
    End Sub

    Public Function Feld(ByVal Objekt As Object, ByVal Name As String) As Object
        Return Objekt.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Objekt)
    End Function

    Public Sub Feld_setzen(ByVal Objekt As Object, ByVal Name As String, ByVal Wert As Object)
        Objekt.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(Objekt, Wert)
    End Sub

    ''' <summary>Ruft eine (auch private) Methode auf, etwa einen Ereignishandler.</summary>
    Public Function Aufrufen(ByVal Objekt As Object, ByVal Name As String, ByVal ParamArray Argumente() As Object) As Object
        Try
            Return Objekt.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Objekt, Argumente)
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Drückt eine Taste, wie Mono sie aus dem X-Server bekommt: WM_KEYDOWN an das Fenster mit dem
    ''' Tastaturfokus, durch die Nachrichtenschleife des Programms (die daraus auch WM_CHAR macht),
    ''' danach WM_KEYUP. Aufzurufen außerhalb von Ausführen.
    ''' </summary>
    Public Sub Drücken(ByVal Taste As Keys)
        Dim Mono As Reflection.Assembly = GetType(Control).Assembly
        Dim Plattform As Type = Mono.GetType("System.Windows.Forms.XplatUI")
        Dim Nachricht As Type = Mono.GetType("System.Windows.Forms.Msg")
        For Each Art As Integer In New Integer() {&H100, &H101}
            Ausführen(Sub()
                          Dim Fokus As Object = Plattform.GetMethod("GetFocus", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
                          Plattform.GetMethod("PostMessage", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, New Type() {GetType(IntPtr), Nachricht, GetType(IntPtr), GetType(IntPtr)}, Nothing) _
                              .Invoke(Nothing, New Object() {Fokus, [Enum].ToObject(Nachricht, Art), New IntPtr(Taste), IntPtr.Zero})
                      End Sub)
            Ausführen(Sub()
                      End Sub)
        Next
    End Sub

    ''' <summary>Tippt Buchstaben und Leerzeichen; vbTab und vbCr stehen für Tab und Enter.</summary>
    Public Sub Tippen(ByVal Text As String)
        For Each Zeichen As Char In Text
            Drücken(If(Zeichen = vbTab, Keys.Tab, If(Zeichen = vbCr, Keys.Enter, CType(AscW(Char.ToUpper(Zeichen)), Keys))))
        Next
    End Sub

    ''' <summary>Ein Klick, wie ihn der Ereignishandler bekommt.</summary>
    Public Sub Klicken(ByVal Objekt As Object, ByVal Handler As String)
        Aufrufen(Objekt, Handler, Objekt, EventArgs.Empty)
    End Sub
End Module

''' <summary>Jeder Test beginnt und endet mit geschlossenen Fenstern und den Standardeinstellungen.</summary>
Public MustInherit Class Programmtest
    Implements IDisposable

    Protected Sub New()
        Aufräumen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub
End Class
