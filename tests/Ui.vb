Imports System.Threading
Imports System.Reflection

''' <summary>
''' Runs the program's forms on one UI thread (the default form instances belong to the thread
''' that made them) and closes the modal dialogs they open: message boxes are answered in turn
''' and their texts kept, any other dialog goes to the test's handler.
''' </summary>
Public Module Ui
    Private Pumpe As Control
    Public Meldungen As New List(Of String)
    Private Antworten As New Queue(Of DialogResult)
    Private Behandler As Func(Of Form, Boolean)

    Private Sub Starten()
        If Pumpe IsNot Nothing Then Return
        Dim bereit As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Pumpe = New Control()
                                Pumpe.CreateControl()
                                Dim h = Pumpe.Handle
                                bereit.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        bereit.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread; message boxes get the answers in turn (OK when
    ''' none is left), other modal dialogs go to the handler. Returns the message texts.</summary>
    Public Function Tu(aktion As Action, ParamArray antwort() As DialogResult) As List(Of String)
        Return TuMit(aktion, Nothing, antwort)
    End Function

    Public Function TuMit(aktion As Action, handler As Func(Of Form, Boolean), ParamArray antwort() As DialogResult) As List(Of String)
        Starten()
        Meldungen = New List(Of String)
        Antworten = New Queue(Of DialogResult)(antwort)
        Behandler = handler
        Dim fertig As Boolean = False
        Dim waechter As New Thread(Sub()
                                       While Not Volatile.Read(fertig)
                                           Thread.Sleep(60)
                                           Try
                                               Pumpe.Invoke(New Action(AddressOf DialogeSchliessen))
                                           Catch
                                           End Try
                                       End While
                                   End Sub)
        waechter.IsBackground = True
        waechter.Start()
        Dim fehler As Exception = Nothing
        Try
            Pumpe.Invoke(New Action(Sub()
                                        Try
                                            aktion()
                                        Catch ex As Exception
                                            fehler = ex
                                        End Try
                                    End Sub))
            ' one more round of the message loop, so that events posted by the action run too
            Pumpe.Invoke(New Action(Sub() Application.DoEvents()))
        Finally
            Volatile.Write(fertig, True)
            waechter.Join()
        End Try
        If fehler IsNot Nothing Then Throw New Exception("im UI-Thread: " & fehler.ToString())
        Return Meldungen
    End Function

    ''' <summary>Reads a value on the UI thread.</summary>
    Public Function Hole(Of T)(f As Func(Of T)) As T
        Dim wert As T
        Tu(Sub() wert = f())
        Return wert
    End Function

    Private Sub DialogeSchliessen()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Meldungen.Add(MeldungsText(f)) : Console.Error.WriteLine("MSG: " & Meldungen.Last())
                f.DialogResult = If(Antworten.Count > 0, Antworten.Dequeue(), DialogResult.OK)
            ElseIf Behandler IsNot Nothing AndAlso Behandler(f) Then
            Else
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Function MeldungsText(f As Form) As String
        For Each feld In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If feld.FieldType Is GetType(String) AndAlso feld.Name.Contains("text") Then
                Return CStr(feld.GetValue(f))
            End If
        Next
        Return f.Text
    End Function
End Module
