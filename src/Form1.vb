' Drives a Windows Forms front end for a license key generator. Product presets are read from
' keygendata.xml in the program folder into a combo box, and choosing one fills the licensor,
' serial number, product name and six option check boxes. Generating a key copies the form fields
' into one shared clsKeyGen instance, calls GenNewKey and shows KeyCode. Saving and reading
' license files go through the same instance, and its Status is shown in the status bar after each
' action. A separate button writes a one-row preset file using the option format that the loader
' parses.
Imports SHUKeyGen
Public Class Form1
    ''' <summary>
    ''' One instance is kept for the form's lifetime, so properties set by one button stay in place
    ''' for the next handler that uses it, such as saving.
    ''' </summary>
    Dim ckeygen As New clsKeyGen("", "", "", "", "", ":DPMKEY:", "Beispiel Beratung, 1000 Beispielstadt SZ")
    Dim ds As New DataSet
    ''' <summary>
    ''' Stays True until Form1_Load has filled ComboBox1, so the selection handler ignores events
    ''' raised while loading.
    ''' </summary>
    Dim IsLoading As Boolean = True

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first table's first column supplies the combo box entries, and the selection handler
        ' later matches rows by that same column.
        ds.ReadXml(Application.StartupPath & "\keygendata.xml")
        ComboBox1.Items.Clear()
        For Each dw As DataRow In ds.Tables(0).Rows
            ComboBox1.Items.Add(dw(0))
        Next
        IsLoading = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GenNewKey_Class()
        ToolStripStatusLabel1.Text = ckeygen.Status
    End Sub

    Private Sub GenNewKey_Class()
        ckeygen.Lizenznahmer = txtLizenznehmer.Text
        ckeygen.Seriennummer = txtSN.Text
        ckeygen.Produktname = txtProductName.Text
        ' The expiry date is passed as a short date string, so its format follows the current
        ' culture.
        ckeygen.Gueltigbis = DateTimePicker1.Value.ToShortDateString
        ckeygen.Lizenzgeber = txtLizenzgeber.Text

        ckeygen.Option1 = CheckBox1.Checked
        ckeygen.Option2 = CheckBox2.Checked
        ckeygen.Option3 = CheckBox3.Checked
        ckeygen.Option4 = CheckBox4.Checked
        ckeygen.Option5 = CheckBox5.Checked
        ckeygen.Option6 = CheckBox6.Checked

        ' GenNewKey runs only after every property above is assigned. KeyCode is read afterwards
        ' and shown in both the label and the text box.
        ckeygen.GenNewKey()
        lblclasskey.Text = ckeygen.KeyCode
        txtKeyCode.Text = ckeygen.KeyCode

        ToolStripStatusLabel1.Text = ckeygen.Status

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ckeygen.Save_Licensefile()
        ToolStripStatusLabel1.Text = ckeygen.Status
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        txtLizenzgeber.Text = ""
        txtSN.Text = ""
        txtProductName.Text = ""
        txtLizenzgeber.Text = ""
        txtKeyCode.Text = ""
        DateTimePicker1.Value = Now
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        txtLizenznehmer.Text = ""
        ' After the form is cleared, license data is read through the shared instance. Every
        ' field, the date and each check box are then refilled from its properties, so the form
        ' shows what was read rather than the cleared values.
        ckeygen.Read_LicenseFile("")
        txtKeyCode.Text = ""
        txtLizenznehmer.Text = ckeygen.Lizenznahmer
        txtProductName.Text = ckeygen.Produktname
        ComboBox1.Text = ckeygen.Produktname
        txtSN.Text = ckeygen.Seriennummer
        DateTimePicker1.Value = ckeygen.Gueltigbis
        txtLizenzgeber.Text = ckeygen.Lizenzgeber
        lblclasskey.Text = ckeygen.KeyCode
        CheckBox1.Checked = ckeygen.Option1
        CheckBox2.Checked = ckeygen.Option2
        CheckBox3.Checked = ckeygen.Option3
        CheckBox4.Checked = ckeygen.Option4
        CheckBox5.Checked = ckeygen.Option5
        CheckBox6.Checked = ckeygen.Option6
        ToolStripStatusLabel1.Text = ckeygen.Status
        txtKeyCode.Text = ckeygen.KeyCode

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Builds a one-row Produkte table whose option cells use the name;flag layout that the
        ' selection handler parses, then writes it as XML.
        Dim dt As New DataTable
        dt.TableName = "Produkte"
        dt.Columns.Add("Produktname")
        dt.Columns.Add("SerienNummer")
        dt.Columns.Add("Lizenzgeber")
        dt.Columns.Add("Option1")
        dt.Columns.Add("Option2")
        dt.Columns.Add("Option3")
        dt.Columns.Add("Option4")
        dt.Columns.Add("Option5")
        dt.Columns.Add("Option6")
        Dim dw As DataRow
        dw = dt.NewRow
        dw(0) = "Dental Practice Manager - Alle Optonen"
        dw(1) = "1.001.2018"
        dw(2) = "Beispiel Beratung, 1000 Beispielstadt"
        dw(3) = "Multi-Database" & ";" & "1"
        dw(4) = "Report-Designer" & ";" & "1"
        dw(5) = "Firmendaten" & ";" & "1"
        dw(6) = "Dokumentenmanagement" & ";" & "0"
        dw(7) = "n.a." & ";" & "0"
        dw(8) = "Demo-Modus" & ";" & "0"
        dt.Rows.Add(dw) 'Neues Product Nr. 1
        Dim ds As New DataSet
        ds.Tables.Add(dt)
        ds.WriteXml("K:\keygendata.xml")

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If IsLoading = True Then Return
        For Each dw As DataRow In ds.Tables(0).Rows
            ' Compares the first column with the combo box text. Each matching row overwrites the
            ' fields, so with duplicate names the last row wins.
            If dw(0) = ComboBox1.Text Then
                txtLizenzgeber.Text = dw("Lizenzgeber")
                txtSN.Text = dw("Seriennummer")
                txtProductName.Text = dw("Produktname")

                ' Each option value has the form "name;flag". For "Report-Designer;1", the last
                ' character "1" checks the box, and Left with length 17-2=15 yields the caption
                ' "Report-Designer". A value shorter than two characters gives a negative length,
                ' which Strings.Left rejects.
                Dim xT As String = Strings.Right(dw("Option1"), 1)
                If xT = "1" Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If
                xT = Strings.Left(dw("Option1"), Len(dw("Option1")) - 2)
                CheckBox1.Text = xT

                xT = Strings.Right(dw("Option2"), 1)
                If xT = "1" Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If
                xT = Strings.Left(dw("Option2"), Len(dw("Option2")) - 2)
                CheckBox2.Text = xT

                xT = Strings.Right(dw("Option3"), 1)
                If xT = "1" Then
                    CheckBox3.Checked = True
                Else
                    CheckBox3.Checked = False
                End If
                xT = Strings.Left(dw("Option3"), Len(dw("Option3")) - 2)
                CheckBox3.Text = xT

                xT = Strings.Right(dw("Option4"), 1)
                If xT = "1" Then
                    CheckBox4.Checked = True
                Else
                    CheckBox4.Checked = False
                End If
                xT = Strings.Left(dw("Option4"), Len(dw("Option4")) - 2)
                CheckBox4.Text = xT

                xT = Strings.Right(dw("Option5"), 1)
                If xT = "1" Then
                    CheckBox5.Checked = True
                Else
                    CheckBox5.Checked = False
                End If
                xT = Strings.Left(dw("Option5"), Len(dw("Option5")) - 2)
                CheckBox5.Text = xT

                xT = Strings.Right(dw("Option6"), 1)
                If xT = "1" Then
                    CheckBox6.Checked = True
                Else
                    CheckBox6.Checked = False
                End If
                xT = Strings.Left(dw("Option6"), Len(dw("Option6")) - 2)
                CheckBox6.Text = xT
            End If
        Next

    End Sub

End Class
