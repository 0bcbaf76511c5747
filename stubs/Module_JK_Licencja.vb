' Stand-in for JK_Bibliotekax_4.Module_JK_Licencja: opens the database named by the settings and runs
' the licence check, which in this stand-in always refuses, so the program runs as a demo version.
Namespace JK_Bibliotekax_4
    Public Module Module_JK_Licencja
        Public _Czy_Wersja_Demo As Boolean = True
        Public _Czy_Sprawdzac As Boolean = True
        Friend _Polaczenie As String = ""

        Public Sub Ustal_Connection(forma As Form, pokaz_blad As Boolean, moduly As String, sprawdz_licencje As Boolean)
            MyApp_Par_Dodatkowe.AddNew(False, "Serwer_SQL", "localhost")
            MyApp_Par_Dodatkowe.AddNew(False, "Serwer_Baza_Akronim", "CDN_Demo")
            MyApp_Par_Dodatkowe.AddNew(False, "Serwer_Uzytkownik", "magazyn")
            MyApp_Par_Dodatkowe.AddNew(False, "Serwer_Haslo", "magazyn")
            forma.Tag = False
            Try
                Dim _Budowa As New Npgsql.NpgsqlConnectionStringBuilder With {.Host = Rejestr_Odczytaj("Serwer_SQL"), .Database = Rejestr_Odczytaj("Serwer_Baza_Akronim"), .Username = Rejestr_Odczytaj("Serwer_Uzytkownik"), .Password = Rejestr_Odczytaj("Serwer_Haslo")}
                Using _Test As New Npgsql.NpgsqlConnection(_Budowa.ConnectionString)
                    _Test.Open()
                End Using
                _Polaczenie = _Budowa.ConnectionString
                forma.Tag = True
            Catch ex As Exception
                JK_Komunikat(_Tlo.Czerwone, _Ikona.Stop1, "Błąd!", "||Brak połączenia z bazą danych:|" & ex.Message, "", _Button_Ikona.OK, "", _Button_Ikona.Brak, True, -1, DialogResult.OK, -1, "", _Button_Ikona.Brak, forma)
                Exit Sub
            End Try
            ' The licence server cannot be reached from the stand-in: the check always fails.
            _Czy_Wersja_Demo = True
        End Sub
    End Module
End Namespace
