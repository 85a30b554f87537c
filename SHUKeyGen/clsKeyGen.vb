''' <summary>
''' Makes a licence key from the licensee's fields, the six options and the licensor's own two
''' values, and writes and reads the key file.
''' </summary>
Public Class clsKeyGen
    Public Property Lizenznahmer As String
    Public Property Seriennummer As String
    Public Property Produktname As String
    Public Property Gueltigbis As String
    Public Property Lizenzgeber As String
    Public Property Option1 As Boolean
    Public Property Option2 As Boolean
    Public Property Option3 As Boolean
    Public Property Option4 As Boolean
    Public Property Option5 As Boolean
    Public Property Option6 As Boolean
    Public Property KeyCode As String = ""
    Public Property Status As String = ""

    ' The licensor's own values: part of every key, never written to the key file.
    Private ReadOnly sGeheimnis As String
    Private ReadOnly sHersteller As String

    Public Sub New(Lizenznahmer As String, Seriennummer As String, Produktname As String, Gueltigbis As String,
                   Lizenzgeber As String, Geheimnis As String, Hersteller As String)
        Me.Lizenznahmer = Lizenznahmer
        Me.Seriennummer = Seriennummer
        Me.Produktname = Produktname
        Me.Gueltigbis = Gueltigbis
        Me.Lizenzgeber = Lizenzgeber
        sGeheimnis = Geheimnis
        sHersteller = Hersteller
    End Sub

    Private ReadOnly Property Lizenzdatei As String
        Get
            Return Application.StartupPath & "\Lizenz.xml"
        End Get
    End Property

    Public Sub GenNewKey()
        KeyCode = BerechneKey()
        Status = "Schlüssel generiert"
    End Sub

    ''' <summary>
    ''' Joins the licensee fields, a six-character option string, the secret and the manufacturer
    ''' with "|", hashes the UTF-8 bytes with SHA-256 and keeps the first 25 of the 64 uppercase hex
    ''' digits in five dash-separated groups of five. Any change to any input therefore gives a
    ''' different key.
    ''' </summary>
    Private Function BerechneKey() As String
        Dim Optionen As String = ""
        ' Options are encoded in fixed order Option1 to Option6, so Option1 to Option3 set gives
        ' "111000"; reordering this array changes every key.
        For Each o As Boolean In {Option1, Option2, Option3, Option4, Option5, Option6}
            Optionen &= If(o, "1", "0")
        Next
        Dim Daten As String = String.Join("|", Lizenznahmer, Seriennummer, Produktname, Gueltigbis, Lizenzgeber,
                                          Optionen, sGeheimnis, sHersteller)
        Dim Hash As Byte()
        Using sha As SHA256 = SHA256.Create()
            Hash = sha.ComputeHash(Encoding.UTF8.GetBytes(Daten))
        End Using
        ' BitConverter yields uppercase pairs like "AB-CD-…", so removing the dashes leaves
        ' exactly 64 hex digits for the 32-byte hash.
        Dim Hex As String = BitConverter.ToString(Hash).Replace("-", "")
        Dim Gruppen As New List(Of String)
        ' Takes characters 0 to 24, e.g. i = 4 reads positions 20 to 24.
        For i As Integer = 0 To 4
            Gruppen.Add(Hex.Substring(i * 5, 5))
        Next
        Return String.Join("-", Gruppen)
    End Function

    ''' <summary>
    ''' Columns added by name alone are string columns, so the options are stored as the text "True"
    ''' or "False". The secret and manufacturer are not written.
    ''' </summary>
    Public Sub Save_Licensefile()
        Dim dt As New DataTable("Lizenz")
        For Each Spalte As String In {"Lizenznahmer", "Seriennummer", "Produktname", "Gueltigbis", "Lizenzgeber",
                                      "Option1", "Option2", "Option3", "Option4", "Option5", "Option6", "KeyCode"}
            dt.Columns.Add(Spalte)
        Next
        dt.Rows.Add(Lizenznahmer, Seriennummer, Produktname, Gueltigbis, Lizenzgeber,
                    Option1, Option2, Option3, Option4, Option5, Option6, KeyCode)
        Dim ds As New DataSet
        ds.Tables.Add(dt)
        ' Always writes to the fixed path next to the program, overwriting any earlier file.
        ds.WriteXml(Lizenzdatei)
        Status = "Schlüsseldatei gespeichert: " & Lizenzdatei
    End Sub

    Public Sub Read_LicenseFile(Dateiname As String)
        ' An empty name falls back to the same path that Save_Licensefile writes.
        If Dateiname = "" Then Dateiname = Lizenzdatei
        If Not File.Exists(Dateiname) Then
            Status = "Schlüsseldatei nicht gefunden: " & Dateiname
            ' On a missing file all properties keep their current values and only Status changes.
            Return
        End If
        Dim ds As New DataSet
        ds.ReadXml(Dateiname)
        ' Only the first row of the first table is read.
        Dim dw As DataRow = ds.Tables(0).Rows(0)
        Lizenznahmer = dw("Lizenznahmer")
        Seriennummer = dw("Seriennummer")
        Produktname = dw("Produktname")
        Gueltigbis = dw("Gueltigbis")
        Lizenzgeber = dw("Lizenzgeber")
        ' The stored text "True" or "False" is converted back to Boolean by late binding.
        Option1 = dw("Option1")
        Option2 = dw("Option2")
        Option3 = dw("Option3")
        Option4 = dw("Option4")
        Option5 = dw("Option5")
        Option6 = dw("Option6")
        KeyCode = dw("KeyCode")
        ' Recomputes the key from the loaded fields plus this instance's own secret and
        ' manufacturer. It matches only if no stored field was edited and the same two values were
        ' used when the key was made; Gueltigbis is compared as text.
        If KeyCode = BerechneKey() Then
            Status = "Schlüssel gültig"
        Else
            Status = "Schlüssel ungültig"
        End If
    End Sub
End Class
