''' <summary>
''' Reads and writes INI files (settings.ini, .xhair, .xhairprofile) as plain text: [Section]
''' lines, each followed by its Key=Value lines. Sections and keys match without regard to case.
''' </summary>
Public Class INIDatei
    ''' <summary>
    ''' The INI file that each later call reads or writes.
    ''' </summary>
    Public Pfad As String

    ''' <summary>
    ''' The value of Schlüssel in [Sektion], or Standard where the file, the section or the key is
    ''' missing; no more than Größe - 1 characters.
    ''' </summary>
    Public Function WertLesen(ByVal Sektion As String, ByVal Schlüssel As String, ByVal Standard As String, ByVal Größe As Integer) As String
        Dim Zeilen As List(Of String) = Lesen()
        Dim Zeile As Integer = SchlüsselSuchen(Zeilen, Sektion, Schlüssel)
        Dim Wert As String = Standard
        If Zeile >= 0 Then Wert = Zeilen(Zeile).Substring(Zeilen(Zeile).IndexOf("="c) + 1).Trim()
        If Wert.Length >= Größe Then Wert = Wert.Substring(0, Math.Max(Größe - 1, 0))
        Return Wert
    End Function

    ''' <summary>
    ''' Sets Schlüssel=Wert in [Sektion], creating the file, the section or the key where missing.
    ''' Every other line stays as it was.
    ''' </summary>
    Public Sub WertSchreiben(ByVal Sektion As String, ByVal Schlüssel As String, ByVal Wert As String)
        Dim Zeilen As List(Of String) = Lesen()
        Dim Zeile As Integer = SchlüsselSuchen(Zeilen, Sektion, Schlüssel)
        If Zeile >= 0 Then
            Zeilen(Zeile) = Schlüssel & "=" & Wert
        Else
            Dim Kopf As Integer = SektionSuchen(Zeilen, Sektion)
            If Kopf < 0 Then
                Zeilen.Add("[" & Sektion & "]")
                Kopf = Zeilen.Count - 1
            End If
            Zeilen.Insert(SektionEnde(Zeilen, Kopf), Schlüssel & "=" & Wert)
        End If
        IO.File.WriteAllLines(Pfad, Zeilen)
    End Sub

    ''' <summary>
    ''' Removes [Sektion] and its keys.
    ''' </summary>
    Public Sub SektionLöschen(ByVal Sektion As String)
        Dim Zeilen As List(Of String) = Lesen()
        Dim Kopf As Integer = SektionSuchen(Zeilen, Sektion)
        If Kopf < 0 Then Return
        Zeilen.RemoveRange(Kopf, SektionEnde(Zeilen, Kopf) - Kopf)
        IO.File.WriteAllLines(Pfad, Zeilen)
    End Sub

    Private Function Lesen() As List(Of String)
        If Not IO.File.Exists(Pfad) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(Pfad))
    End Function

    ''' <summary>
    ''' The index of the [Sektion] line, or -1.
    ''' </summary>
    Private Function SektionSuchen(ByVal Zeilen As List(Of String), ByVal Sektion As String) As Integer
        Return Zeilen.FindIndex(Function(Zeile) String.Equals(Zeile.Trim(), "[" & Sektion & "]", StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' The index after the last key line of the section that starts at Kopf: the next section's
    ''' line, or the end of the file, with blank lines before it left out.
    ''' </summary>
    Private Function SektionEnde(ByVal Zeilen As List(Of String), ByVal Kopf As Integer) As Integer
        Dim Ende As Integer = Zeilen.FindIndex(Kopf + 1, Function(Zeile) Zeile.Trim().StartsWith("["))
        If Ende < 0 Then Ende = Zeilen.Count
        Do While Ende > Kopf + 1 AndAlso Zeilen(Ende - 1).Trim() = ""
            Ende -= 1
        Loop
        Return Ende
    End Function

    ''' <summary>
    ''' The index of the Schlüssel=... line inside [Sektion], or -1.
    ''' </summary>
    Private Function SchlüsselSuchen(ByVal Zeilen As List(Of String), ByVal Sektion As String, ByVal Schlüssel As String) As Integer
        Dim Kopf As Integer = SektionSuchen(Zeilen, Sektion)
        If Kopf < 0 Then Return -1
        For Zeile As Integer = Kopf + 1 To SektionEnde(Zeilen, Kopf) - 1
            Dim Gleich As Integer = Zeilen(Zeile).IndexOf("="c)
            If Gleich > 0 AndAlso String.Equals(Zeilen(Zeile).Substring(0, Gleich).Trim(), Schlüssel, StringComparison.OrdinalIgnoreCase) Then Return Zeile
        Next
        Return -1
    End Function
End Class
