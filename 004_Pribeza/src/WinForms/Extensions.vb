' Provides String extension methods ToLower and ToUpper that case-map characters through two fixed
' tables covering A–Z, ñ, ç and grave and acute vowels. Characters found in a table are replaced
' one at a time, and all others pass through unchanged.
Imports System.Runtime.CompilerServices

Namespace WinForms
Module Extensions
    ''' <summary>
    ''' Maps upper-case letters to lower case; the accented and special lower-case letters map to
    ''' themselves, while plain a–z are absent and are left as they are.
    ''' </summary>
    Private ToLowerTranslation As Dictionary(Of Char, Char) = New Dictionary(Of Char, Char) From {
        {"A", "a"},
        {"B", "b"},
        {"C", "c"},
        {"D", "d"},
        {"E", "e"},
        {"F", "f"},
        {"G", "g"},
        {"H", "h"},
        {"I", "i"},
        {"J", "j"},
        {"K", "k"},
        {"L", "l"},
        {"M", "m"},
        {"N", "n"},
        {"O", "o"},
        {"P", "p"},
        {"Q", "q"},
        {"R", "r"},
        {"S", "s"},
        {"T", "t"},
        {"U", "u"},
        {"V", "v"},
        {"W", "w"},
        {"X", "x"},
        {"Y", "y"},
        {"Z", "z"},
        {"ñ", "ñ"},
        {"Ñ", "ñ"},
        {"ç", "ç"},
        {"Ç", "ç"},
        {"À", "à"},
        {"à", "à"},
        {"Á", "á"},
        {"á", "á"},
        {"È", "è"},
        {"è", "è"},
        {"É", "é"},
        {"é", "é"},
        {"Ì", "ì"},
        {"ì", "ì"},
        {"Í", "í"},
        {"í", "í"},
        {"Ò", "ò"},
        {"ò", "ò"},
        {"Ó", "ó"},
        {"ó", "ó"},
        {"Ù", "ù"},
        {"ù", "ù"},
        {"Ú", "ú"},
        {"ú", "ú"}}

    ''' <summary>
    ''' Maps lower-case letters to upper case; the accented and special upper-case letters map to
    ''' themselves.
    ''' </summary>
    Private ToUpperTranslation As Dictionary(Of Char, Char) = New Dictionary(Of Char, Char) From {
        {"a", "A"},
        {"b", "B"},
        {"c", "C"},
        {"d", "D"},
        {"e", "E"},
        {"f", "F"},
        {"g", "G"},
        {"h", "H"},
        {"i", "I"},
        {"j", "J"},
        {"k", "K"},
        {"l", "L"},
        {"m", "M"},
        {"n", "N"},
        {"o", "O"},
        {"p", "P"},
        {"q", "Q"},
        {"r", "R"},
        {"s", "S"},
        {"t", "T"},
        {"u", "U"},
        {"v", "V"},
        {"w", "W"},
        {"x", "X"},
        {"y", "Y"},
        {"z", "Z"},
        {"ñ", "Ñ"},
        {"Ñ", "Ñ"},
        {"ç", "Ç"},
        {"Ç", "Ç"},
        {"À", "À"},
        {"à", "À"},
        {"Á", "Á"},
        {"á", "Á"},
        {"È", "È"},
        {"è", "È"},
        {"É", "É"},
        {"é", "É"},
        {"Ì", "Ì"},
        {"ì", "Ì"},
        {"Í", "Í"},
        {"í", "Í"},
        {"Ò", "Ò"},
        {"ò", "Ò"},
        {"Ó", "Ó"},
        {"ó", "Ó"},
        {"Ù", "Ù"},
        {"ù", "Ù"},
        {"Ú", "Ú"},
        {"ú", "Ú"}}

    <Extension>
    Function ToLower(s As String) As String
        ' Every table entry maps one character to one character, so the string length never
        ' changes and the loop bound stays valid. For example, "Ñandú" becomes "ñandú": Ñ is
        ' replaced, a, n and d are not keys, and ú maps to itself. An empty string is returned as
        ' is, and Nothing fails on Length.
        For n = 0 To s.Length - 1
            ' The first lookup only tests for the key and discards its result; the replacement
            ' character is read from the table again.
            If ToLowerTranslation.TryGetValue(s.Chars(n), Nothing) Then
                s = s.Remove(n, 1).Insert(n, ToLowerTranslation(s.Chars(n)).ToString)
            End If
        Next
        Return s
    End Function
    <Extension>
    Function ToUpper(s As String) As String
        ' Same loop as ToLower with the upper-case table, so "ñandú" becomes "ÑANDÚ".
        For n = 0 To s.Length - 1
            If ToUpperTranslation.TryGetValue(s.Chars(n), Nothing) Then
                s = s.Remove(n, 1).Insert(n, ToUpperTranslation(s.Chars(n)).ToString)
            End If
        Next
        Return s
    End Function
End Module

End Namespace
