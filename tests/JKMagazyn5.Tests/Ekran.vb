Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread of their own, on the demo database reloaded from
''' stubs/optima.sql, and drives them as an operator would.
''' </summary>
Friend Module Ekran
    Private ReadOnly _Zadania As New BlockingCollection(Of Action)
    Private _Watek As Thread
    ''' <summary>The texts of the message windows (JK_Komunikat), which are closed as they open.</summary>
    Public ReadOnly Komunikaty As New List(Of String)

    Public Sub Na_Ekranie(akcja As Action)
        If _Watek Is Nothing Then
            _Watek = New Thread(Sub()
                                    For Each _Zadanie As Action In _Zadania.GetConsumingEnumerable()
                                        _Zadanie()
                                    Next
                                End Sub) With {.IsBackground = True}
            _Watek.SetApartmentState(ApartmentState.STA)
            _Watek.Start()
            _Zadania.Add(Sub()
                             Dim _Straznik As New Windows.Forms.Timer With {.Interval = 200}
                             AddHandler _Straznik.Tick, Sub()
                                                            For Each _Okno As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Name = "JK_Komunikat").ToList
                                                                Komunikaty.Add(_Okno.Controls(0).Text)
                                                                _Okno.Close()
                                                            Next
                                                        End Sub
                             _Straznik.Start()
                         End Sub)
        End If
        Dim _Blad As Exception = Nothing
        Dim _Koniec As New ManualResetEventSlim
        _Zadania.Add(Sub()
                         Try
                             akcja()
                         Catch ex As Exception
                             _Blad = ex
                         Finally
                             _Koniec.Set()
                         End Try
                     End Sub)
        If Not _Koniec.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException()
        If _Blad IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(_Blad).Throw()
    End Sub

    ''' <summary>Lets the forms handle their events until warunek holds or the seconds run out.</summary>
    Public Sub Czekaj(warunek As Func(Of Boolean), Optional sekundy As Double = 5)
        Dim _Do As Date = Now.AddSeconds(sekundy)
        Do Until warunek() OrElse Now > _Do
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Public Function Otwarte(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(o) Not o.IsDisposed)
    End Function

    ''' <summary>Once a window of type T is shown, a modal one too, runs akcja on it.</summary>
    Public Sub Gdy_Otwarte(Of T As Form)(akcja As Action(Of T))
        Dim _Zegar As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler _Zegar.Tick, Sub()
                                    Dim _Okno As T = Otwarte(Of T)()
                                    If _Okno Is Nothing OrElse Not _Okno.Visible Then Exit Sub
                                    _Zegar.Stop()
                                    akcja(_Okno)
                                End Sub
        _Zegar.Start()
    End Sub

    ''' <summary>Clicks the keys of a keypad or keyboard by their text or name (OK: Button_OK).</summary>
    Public Sub Klikaj(okno As Form, ParamArray klawisze() As String)
        For Each _Klawisz As String In klawisze
            okno.Controls.OfType(Of Button).First(Function(b) b.Text = _Klawisz OrElse b.Name = "Button_" & _Klawisz).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Starts the program afresh as My.Application does, with Form1: every form closed, the demo
    ''' database reloaded, the settings at their defaults but for ustawienia (name, value, …).
    ''' </summary>
    Public Function Start(ParamArray ustawienia() As String) As Form1
        For Each _Okno As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            _Okno.Close()
        Next
        ' The library's settings key is the one where a value written through it lands.
        JK_Rejestry.Rejestr_Zapisz("Test", "1")
        Using _JK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\JK")
            For Each _Produkt As String In _JK.GetSubKeyNames
                Using _Klucz As Microsoft.Win32.RegistryKey = _JK.OpenSubKey(_Produkt, True)
                    If _Klucz.GetValue("Test") IsNot Nothing Then Array.ForEach(_Klucz.GetValueNames, Sub(n) _Klucz.DeleteValue(n))
                End Using
            Next
        End Using
        For _i As Integer = 0 To ustawienia.Length - 1 Step 2
            JK_Rejestry.Rejestr_Zapisz(ustawienia(_i), ustawienia(_i + 1))
        Next
        Komunikaty.Clear()
        _Czy_Administrator = False
        Dim _Start As New Form1
        Wykonaj_SQL(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "optima.sql")))
        _Start.Show()
        Czekaj(Function() Otwarte(Of Form_Logowanie)() IsNot Nothing)
        Return _Start
    End Function

    Public Sub Zaloguj(kod As String, haslo As String)
        Dim _Logowanie As Form_Logowanie = Otwarte(Of Form_Logowanie)()
        _Logowanie.TextBox_Operator.Text = kod
        _Logowanie.TextBox_Logowanie_haslo.Text = haslo
        _Logowanie.Button_Zaloguj.PerformClick()
        Czekaj(Function() Otwarte(Of Form_WyborKontrahenta)() IsNot Nothing, 2)
    End Sub

    ''' <summary>Filters the document list by tekst (number or date).</summary>
    Public Sub Filtruj(tekst As String)
        Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
        _Lista.TextBox_WZ_Filtr.Text = tekst
        _Lista.Button_WZ_Filtruj.PerformClick()
        Application.DoEvents()
    End Sub

    Public Function Kody(lista As Form_WyborKontrahenta) As String()
        Return lista.DGV_KNT.Rows.Cast(Of DataGridViewRow).Select(Function(w) CStr(w.Cells("DGV_KNT_KOD").Value)).ToArray
    End Function

    Public Function Numery(lista As Form_WyborKontrahenta) As String()
        Return lista.DGV_DOK.Rows.Cast(Of DataGridViewRow).Select(Function(w) CStr(w.Cells("DGV_DOK_NumerPelny").Value)).OrderBy(Function(n) n).ToArray
    End Function
End Module
