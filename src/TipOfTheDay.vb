''' <summary>
''' Steps through nine tips in a cycle and keeps the last tip shown and the startup choice in
''' My.Settings.
''' </summary>
Public Class TipOfTheDay
    Dim tip As Integer = 0                      'spremenljivki dodelim vrednost
    Dim directories(100) As String              'dolžina naslovnega polja
    Dim lngfile As String                       'spremenljivka  za zapis datotoke
    Dim word(600) As String                     'deklaracija spremenljivke besedila
    Dim startup_language As String
    Public Sub posodobi()                       'ustvarim metodo posodobi
        branje_besed_v_polje()                  'klic metode za branje vseh besed v polje
        napisi_vse_besede()                     'napiši vse besede
    End Sub
    Dim i As Integer
    Private Sub branje_besed_v_polje()                      'ustvarim privat metodo branje_besed_v_polje
        ' The limit is the Boolean i = word.Length, which is False and so converts to 0, so the
        ' file is read once.
        For i = 0 To i = word.Length                        'meja zanke je primerjava i = word.Length
            Select Case Main.preberi("language", Main.preberi("setup language", "English")) ' glede na to, kateri jezik vrne sporočilo prebiranja
                Case "English"                              'če sporočilo prebiranja javi angleški jezik
                    lngfile = My.Application.Info.DirectoryPath & "\lang\" & Main.preberi("language", "English") & ".lng" 'spremenljivka lngfile dobi vrednost poti datoteke z branjem vrednosti  iz inf datoteke,imena vseh .lng datotek in končnica .lng datoteke
                Case "Slovenski"                            'če sporočilo prebiranja javi slovenski jezik
                    lngfile = My.Application.Info.DirectoryPath & "\lang\" & Main.preberi("language", "Slovenski") & ".lng" 'spremenljivka lngfile dobi vrednost poti datoteke z branjem vrednosti  iz inf datoteke,imena vseh .lng datotek in končnica .lng datoteke
            End Select
            Dim sr As New System.IO.StreamReader(lngfile, System.Text.Encoding.Default) 'deklarira spremenljivko sr kot kodiranje datoteke
            Dim text As String = sr.ReadToEnd                 'spremenljivka besedilo dobi vsebino datoteke
            sr.Close()                                          'zapri datoteko
            ' Lines are split on LF; Trim below removes the CR left at the end of each line.
            Dim lines() As String = text.Trim.Split(ControlChars.Lf) ' deklaracija spremenljivke, ki pretvori besedilo datoteke v polje in to spremenljivko
            Dim y As Integer                                    ' deklaracija spremenljivke y
            For y = 0 To lines.Length - 1                       'za vsako zapisano vrstico v spremenljivki lines, dokler vrstice ne zmanjkajo
                ' A line without an "=" gives an empty word.
                Dim line() As String = lines(y).Trim.Split("=".ToCharArray(), 2) ' deklaracija spremenljivke, ki polje razdeli na dva dela
                Dim besedilo As String = If(line.Length > 1, line(1), "")                'spremenljivka dobi vrednosti polja
                ' Words are kept by line position, not by key, so the indexes used below count
                ' lines of the file from 0.
                word(y) = besedilo                              'vrsta polja dobot ime, ki je spremenljivka
            Next
        Next
    End Sub

    ''' <summary>
    ''' The language file must have the form title at 185, the Close label at 118 and the check box
    ''' text at 196.
    ''' </summary>
    Private Sub napisi_vse_besede()         'napiše vse besede
        Me.Text = word(185)                 'dobi ime forme
        Button3.Text = word(118)            'vpiše ukaz v beseda gumba
        CheckBox1.Text = word(196)          'vpiše ukaz v beseda check boxa
    End Sub

    ''' <summary>
    ''' Tip n shows the shared heading word(186), a blank line and word(186 + n), so tip 3 shows
    ''' word(189); values outside 1 to 9 leave the text box as it was.
    ''' </summary>
    Private Sub izpisi_namig(ByVal index As Integer)    'ustvarjanje privat metode izpisi_namig, vneseni index 
        Dim var_br = vbCrLf & vbCrLf                    'spremenljivka var_br dobi znaka za novo vrstico
        Select Case index                               'glede na vnesen index
            Case 1                                      'če je index 1
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(187) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 2                                      'če je index 2
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(188) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 3                                      'če je index 3
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(189) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 4                                      'če je index 4
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(190) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 5                                      'če je index 5
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(191) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 6                                      'če je index 6
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(192) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 7                                      'če je index 7
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(193) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 8                                      'če je index 8
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(194) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
            Case 9                                      'če je index 9
                TextBox1.Text = ""                      'textbox besedilo: prazno
                TextBox1.Text = word(186) & var_br & word(195) 'textbox besedilo: besedilo+ukaz nove vrstice+besedilo
        End Select
    End Sub

    ''' <summary>
    ''' The tip on screen is stored, so the next opening starts with the tip after it.
    ''' </summary>
    Private Sub TipOfTheDay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.ShowTipsAtStartup = CheckBox1.Checked
        My.Settings.LastTip = tip
    End Sub

    Private Sub TipOfTheDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        posodobi()                                  'posodobim vse dostopne besede

        CheckBox1.Checked = My.Settings.ShowTipsAtStartup

        tip = My.Settings.LastTip
        ' A saved 9 wraps to tip 1 and a saved 0 also gives tip 1.
        If tip = 9 Then
            tip = 1
        Else
            tip = My.Settings.LastTip + 1
        End If
        izpisi_namig(tip)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Going back from the first tip wraps to the ninth.
        If tip = 1 Then
            tip = 9
        Else
            tip = tip - 1
        End If
        izpisi_namig(tip)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Going forward from the ninth tip wraps to the first.
        If tip = 9 Then
            tip = 1
        Else
            tip = tip + 1
        End If
        izpisi_namig(tip)
    End Sub

    ''' <summary>
    ''' Runs only once, because the tick turns the timer off; no interval is set, so it fires after
    ''' the default 100 ms.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Focus()
        Timer1.Enabled = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focus is sent back to the form every time the tip text box receives it.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        Me.Focus()
    End Sub
End Class
