<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Ordinamento
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(65, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 22)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(65, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 22)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "3"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(65, 80)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(60, 22)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Text = "4"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(65, 110)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(60, 22)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Text = "5"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(65, 140)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(60, 22)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Text = "6"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(65, 170)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 22)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Text = "7"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(65, 200)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 22)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Text = "8"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(65, 230)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(60, 22)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 263)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Text = "9"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(65, 260)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(60, 22)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 293)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Text = "10"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(65, 290)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(60, 22)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 323)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Text = "11"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(65, 320)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(60, 22)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 353)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Text = "12"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(65, 350)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(60, 22)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(170, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Text = "13"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(215, 20)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(60, 22)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(170, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Text = "14"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(215, 50)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(60, 22)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(170, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Text = "15"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(215, 80)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(60, 22)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(170, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Text = "16"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(215, 110)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(60, 22)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(170, 143)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Text = "17"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(215, 140)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(60, 22)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(170, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Text = "18"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(215, 170)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(60, 22)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(170, 203)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Text = "19"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(215, 200)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(60, 22)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(170, 233)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Text = "20"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(215, 230)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(60, 22)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(170, 263)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Text = "21"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(215, 260)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(60, 22)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(170, 293)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Text = "22"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(215, 290)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(60, 22)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(170, 323)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Text = "23"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(215, 320)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(60, 22)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(170, 353)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.Label24.Text = "24"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(215, 350)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(60, 22)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(320, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.Label25.Text = "25"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(365, 20)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(60, 22)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(320, 53)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.Label26.Text = "26"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(365, 50)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(60, 22)
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(320, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.Label27.Text = "27"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(365, 80)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(60, 22)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(320, 113)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.Label28.Text = "28"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(365, 110)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(60, 22)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(320, 143)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.Label29.Text = "29"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(365, 140)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(60, 22)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(320, 173)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.Label30.Text = "30"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(365, 170)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(60, 22)
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(320, 203)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Text = "31"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(365, 200)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(60, 22)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(320, 233)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.Label32.Text = "32"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(365, 230)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(60, 22)
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(320, 263)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.Label33.Text = "33"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(365, 260)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(60, 22)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(320, 293)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.Label34.Text = "34"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(365, 290)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(60, 22)
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(320, 323)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.Label35.Text = "35"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(365, 320)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(60, 22)
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(320, 353)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.Label36.Text = "36"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(365, 350)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(60, 22)
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(470, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.Label37.Text = "37"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(515, 20)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(60, 22)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(470, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.Label38.Text = "38"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(515, 50)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(60, 22)
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(470, 83)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.Label39.Text = "39"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(515, 80)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(60, 22)
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(470, 113)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.Label40.Text = "40"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(515, 110)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(60, 22)
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(470, 143)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.Label41.Text = "41"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(515, 140)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(60, 22)
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(470, 173)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.Label42.Text = "42"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(515, 170)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(60, 22)
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(470, 203)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.Label43.Text = "43"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(515, 200)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(60, 22)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(470, 233)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.Label44.Text = "44"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(515, 230)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(60, 22)
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(470, 263)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.Label45.Text = "45"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(515, 260)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(60, 22)
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(470, 293)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.Label46.Text = "46"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(515, 290)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(60, 22)
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(470, 323)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.Label47.Text = "47"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(515, 320)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(60, 22)
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(470, 353)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.Label48.Text = "48"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(515, 350)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(60, 22)
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(250, 390)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(100, 30)
        Me.Button_OK.TabIndex = 97
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Form_Ordinamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 440)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBox35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.TextBox48)
        Me.Controls.Add(Me.Button_OK)
        Me.Name = "Form_Ordinamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Channels/Units Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
End Class
