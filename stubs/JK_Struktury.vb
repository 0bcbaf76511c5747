' Stand-in for JK_Bibliotekax_4.JK_Struktury: the program's list of settings, each written with its
' default where the registry does not hold it yet.
Namespace JK_Bibliotekax_4
    Public Module JK_Struktury
        Public MyApp_Par_Dodatkowe As New MyApp_Par_Dodatkowe_Class

        Public Class MyApp_Par_Dodatkowe_Class
            Public ReadOnly Parametry As New List(Of Par_Dodatkowy)

            Public Class Par_Dodatkowy
                Public Enum MyApp_Par_Dodatkowe_Enum_Typ_Elementow
                    TEKST
                    TABLICA_Edytowana_lista
                End Enum

                Public Globalny As Boolean
                Public Nazwa, Domyslna, Opis As String
                Public Typ As MyApp_Par_Dodatkowe_Enum_Typ_Elementow
                Public Lista() As String
            End Class

            Public Sub AddNew(globalny As Boolean, nazwa As String, domyslna As String, Optional opis As String = "", Optional typ As Par_Dodatkowy.MyApp_Par_Dodatkowe_Enum_Typ_Elementow = Par_Dodatkowy.MyApp_Par_Dodatkowe_Enum_Typ_Elementow.TEKST, Optional lista() As String = Nothing)
                Parametry.Add(New Par_Dodatkowy With {.Globalny = globalny, .Nazwa = nazwa, .Domyslna = domyslna, .Opis = opis, .Typ = typ, .Lista = lista})
                If Not Rejestr_Czy_jest(nazwa, globalny) Then Rejestr_Zapisz(nazwa, domyslna, globalny)
            End Sub
        End Class
    End Module
End Namespace
