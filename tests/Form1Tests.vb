''' <summary>
''' The jobs through the shown Form1, as the program joins it (run under Xvfb with MONO_IOMAP=all).
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Must equal the combo box item text exactly, spelling included.
    ''' </summary>
    Private Const Preset As String = "Dental Practice Manager - Alle Optonen"
    ''' <summary>
    ''' The same file name and folder that clsKeyGen reads and writes.
    ''' </summary>
    Private ReadOnly Lizenzdatei As String = Path.Combine(Application.StartupPath, "Lizenz.xml")

    ''' <summary>
    ''' Showing the form and pumping messages lets its load handling fill the controls before a test
    ''' reads them.
    ''' </summary>
    Private Shared Function ZeigeForm() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Returns the boxes in the order the checked-state assertions index them.
    ''' </summary>
    Private Shared Function Boxen(f As Form1) As CheckBox()
        Return {f.CheckBox1, f.CheckBox2, f.CheckBox3, f.CheckBox4, f.CheckBox5, f.CheckBox6}
    End Function

    ' Saves a key for the preset product with a serial number other than the preset's.
    Private Shared Function SpeichereSchluessel() As String
        Using f = ZeigeForm()
            f.ComboBox1.SelectedIndex = 0
            f.txtLizenznehmer.Text = "Praxis Muster"
            f.txtSN.Text = "9.999"
            f.DateTimePicker1.Value = New Date(2030, 6, 30)
            f.CheckBox4.Checked = True
            ' The key is generated before saving, so the file holds a key that matches the saved
            ' fields.
            f.Button1.PerformClick()
            f.Button3.PerformClick()
            Assert.StartsWith("Schlüsseldatei gespeichert: ", f.ToolStripStatusLabel1.Text)
            Return f.txtKeyCode.Text
        End Using
    End Function

    <Fact>
    Public Sub Presets_gelistet_und_Auswahl_fuellt_Formular()
        Using f = ZeigeForm()
            ' Exactly one preset is expected in the list.
            Assert.Equal(New Object() {Preset}, f.ComboBox1.Items.Cast(Of Object).ToArray())
            f.ComboBox1.SelectedIndex = 0
            Assert.Equal("1.001.2018", f.txtSN.Text)
            Assert.Equal("Beispiel Beratung, 1000 Beispielstadt", f.txtLizenzgeber.Text)
            Assert.Equal(Preset, f.txtProductName.Text)
            Assert.Equal({"Multi-Database", "Report-Designer", "Firmendaten", "Dokumentenmanagement", "n.a.", "Demo-Modus"},
                         Boxen(f).Select(Function(c) c.Text))
            ' The preset turns on only the first three options.
            Assert.Equal({True, True, True, False, False, False}, Boxen(f).Select(Function(c) c.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub Button5_schreibt_Presettabelle_nach_K()
        ' Makes sure the K: directory exists and removes an earlier copy, so the comparison sees
        ' only this click's output.
        Directory.CreateDirectory("K:")
        File.Delete("K:/keygendata.xml")
        Using f = ZeigeForm()
            f.Button5.PerformClick()
        End Using
        ' Carriage returns are dropped and ends trimmed, so only line-ending or edge whitespace
        ' differences are ignored.
        Assert.Equal(File.ReadAllText(Path.Combine(Application.StartupPath, "keygendata.xml")).Replace(vbCr, "").Trim(),
                     File.ReadAllText("K:/keygendata.xml").Replace(vbCr, "").Trim())
    End Sub

    <Fact>
    Public Sub Button1_gleicher_Schluessel_fuer_gleiche_Eingaben_anderer_je_Option()
        Using f = ZeigeForm()
            f.txtLizenznehmer.Text = "Praxis Muster"
            f.Button1.PerformClick()
            Dim Schluessel As String = f.txtKeyCode.Text
            ' Five groups of five uppercase hex digits, matching the 25 digits BerechneKey keeps.
            Assert.Matches("^([0-9A-F]{5}-){4}[0-9A-F]{5}$", Schluessel)
            Assert.Equal("Schlüssel generiert", f.ToolStripStatusLabel1.Text)
            f.Button1.PerformClick()
            Assert.Equal(Schluessel, f.txtKeyCode.Text)
            ' Flipping a single option must alter the hash input and so the key.
            f.CheckBox6.Checked = True
            f.Button1.PerformClick()
            Assert.NotEqual(Schluessel, f.txtKeyCode.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Button4_laedt_gespeicherte_Werte_und_Schluessel_gueltig()
        Dim Schluessel As String = SpeichereSchluessel()
        Using f = ZeigeForm()
            ' Set before loading to show that loading overwrites the form's values.
            f.txtLizenznehmer.Text = "geändert"
            f.Button4.PerformClick()
            Assert.Equal("Schlüssel gültig", f.ToolStripStatusLabel1.Text)
            Assert.Equal(Schluessel, f.txtKeyCode.Text)
            Assert.Equal("Praxis Muster", f.txtLizenznehmer.Text)
            Assert.Equal("9.999", f.txtSN.Text)
            Assert.Equal(Preset, f.txtProductName.Text)
            Assert.Equal(New Date(2030, 6, 30), f.DateTimePicker1.Value.Date)
            Assert.Equal({True, True, True, True, False, False}, Boxen(f).Select(Function(c) c.Checked))
            Assert.Equal("Lizenznehmer:", f.lblLizenznehmer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Button4_von_Hand_geaenderte_Datei_ungueltig()
        SpeichereSchluessel()
        Dim ds As New DataSet
        ds.ReadXml(Lizenzdatei)
        ' The date is changed in the file without a new key, so the recomputed key no longer
        ' matches.
        ds.Tables(0).Rows(0)("Gueltigbis") = New Date(2099, 12, 31).ToShortDateString
        ds.WriteXml(Lizenzdatei)
        Using f = ZeigeForm()
            f.Button4.PerformClick()
            Assert.Equal("Schlüssel ungültig", f.ToolStripStatusLabel1.Text)
            ' The edited values are still loaded into the form even though the key is rejected.
            Assert.Equal(New Date(2099, 12, 31), f.DateTimePicker1.Value.Date)
        End Using
    End Sub

    <Fact>
    Public Sub Button4_ohne_Schluesseldatei_meldet_es_und_behaelt_Werte()
        ' No key file exists, so loading must report that and leave the generated values in place.
        File.Delete(Lizenzdatei)
        Using f = ZeigeForm()
            f.txtLizenznehmer.Text = "Praxis Muster"
            f.Button1.PerformClick()
            f.Button4.PerformClick()
            Assert.StartsWith("Schlüsseldatei nicht gefunden: ", f.ToolStripStatusLabel1.Text)
            Assert.Equal("Praxis Muster", f.txtLizenznehmer.Text)
        End Using
    End Sub
End Class
