Public NotInheritable Class SplashScreen

    Dim lngfile As String                                   'spremenljivka  za zapis datotoke
    Dim word(600) As String                                 'deklaracija spremenljivke besedila
    Dim i As Integer = 0                                    'spremenljivka deklaracija
    Public Sub posodobi()                                   'ustvarim metodo posodobi
        branje_besed_v_polje()                              'klic metode za branje vseh besed v polje
        napisi_vse_besede()                                 'napiši vse besede
    End Sub

    Private Sub branje_besed_v_polje()                      'ustvarim privat metodo branje_besed_v_polje
        ' The limit is the Boolean i = word.Length, which is False and so converts to 0, so the
        ' file is read once.
        For i = 0 To i = word.Length                        'meja zanke je primerjava i = word.Length
            Select Case Main.preberi("language", Main.preberi("setup language", "English")) ' glede na to, kateri jezik vrne sporočilo prebiranja
                Case "English"                              'če sporočilo prebiranja javi angleški jezik
                    ' Both known languages load the "language" setting's file from the lang
                    ' folder; any other value leaves lngfile as it was.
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
                ' Words are kept by line position, not by key, so word(120) is the 121st line;
                ' more than 601 lines overflow the array.
                word(y) = besedilo                              'vrsta polja dobot ime, ki je spremenljivka
            Next
        Next
    End Sub

    Private Sub napisi_vse_besede()                                                      'napiše vse besede
        ApplicationTitle.Text = My.Application.Info.Title                               'dobi ime aplikacije
        Version.Text = word(120) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build 'izpiše verzijo programa
        Copyright.Text = My.Application.Info.Copyright                                  'izpiše copyright
    End Sub

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        posodobi()
    End Sub

    ''' <summary>
    ''' The main window's setup runs while the splash is still on screen; the wait cursor is cleared
    ''' before the splash closes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Main.form_load_code()
        Main.UseWaitCursor = False
        Me.Close()
    End Sub
End Class
