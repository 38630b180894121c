Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' The program's forms run on one thread with a message loop, as in the program, and the tests
''' reach them through its default instances. The registry lies under this run's HOME
''' (tests.runsettings) and the task files beside Organizer.exe in the test's own folder.
''' </summary>
Module Okolje
    Private nosilec As Control
    Private ReadOnly zagnano As New Threading.ManualResetEvent(False)
    Public Const Kljuc As String = "HKEY_CURRENT_USER\Software\EvraVan\Organizer 2.0\"
    Public ReadOnly Imenik As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tasks")

    Public ReadOnly Property Okna As Global.Organizer.My.MyProject.MyForms
        Get
            Return Global.Organizer.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Glavno As Global.Organizer.Main
        Get
            Return Okna.Main
        End Get
    End Property

    ''' <summary>
    ''' Runs a test's body on the forms' thread and hands its failure back.
    ''' </summary>
    Public Sub V_UI(ByVal delo As Action)
        SyncLock zagnano
            If nosilec Is Nothing Then
                Dim nit As New Threading.Thread(Sub()
                                                    nosilec = New Control()
                                                    nosilec.CreateControl()
                                                    Dim rocaj = nosilec.Handle
                                                    zagnano.Set()
                                                    Application.Run()
                                                End Sub) With {.IsBackground = True}
                nit.SetApartmentState(Threading.ApartmentState.STA)
                nit.Start()
                zagnano.WaitOne()
            End If
        End SyncLock
        Dim napaka As Exception = Nothing
        nosilec.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 delo()
                                             Catch ex As Exception
                                                 napaka = ex
                                             End Try
                                         End Sub))
        If napaka IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(napaka).Throw()
    End Sub

    ''' <summary>
    ''' Lets the program's timers and messages run for the given time.
    ''' </summary>
    Public Sub Pocakaj(ByVal ms As Integer)
        Dim konec As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < konec
    End Sub

    ''' <summary>
    ''' A fresh start: no window, setting or task file is left from before. Unless the start itself
    ''' is tested, the splash screen and the tips stay off, so that no timer of theirs reloads the list.
    ''' </summary>
    Public Sub Zacni(Optional ByVal kakor_prvic As Boolean = False)
        For Each okno As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            okno.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree("Software\EvraVan", False)
        Global.Organizer.My.MySettings.Default.Reset()
        If Directory.Exists(Imenik) Then Directory.Delete(Imenik, True)
        Directory.CreateDirectory(Imenik)
        ' Mono's file dialogs open in the folder last shown, else on the desktop, and stop at a message
        ' box from inside their own button when that folder is gone, as in a new HOME.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop, Environment.SpecialFolderOption.DoNotVerify))
        If Not kakor_prvic Then
            Registry.SetValue(Kljuc, "show splash screen at startup", "False")
            Registry.SetValue(Kljuc, "notify icon warning", "False")
            Global.Organizer.My.MySettings.Default.ShowTipsAtStartup = False
        End If
        Glavno.Show()
        Pocakaj(300)
    End Sub

    Public ReadOnly Property Dodaj As Global.Organizer.AddTask
        Get
            Return Okna.AddTask
        End Get
    End Property

    ''' <summary>
    ''' Adds a task of the shown day through the task toolbar's Add, or the given item, and AddTask's OK.
    ''' </summary>
    Public Function DodajOpravilo(ByVal zadeva As String, Optional ByVal gumb As ToolStripItem = Nothing) As List(Of String)
        If gumb Is Nothing Then gumb = Glavno.tsbAddTask
        gumb.PerformClick()
        Pocakaj(300)
        Dodaj.TextBox1.Text = zadeva
        Return Odgovarjaj(Sub() Dodaj.ButtonOK.PerformClick())
    End Function

    Public Sub Izberi(ByVal vrstica As Integer)
        Glavno.TasksList.Items(vrstica).Selected = True
        Pocakaj(100)
    End Sub

    Public Function Beseda(ByVal indeks As Integer) As String
        Return Glavno.word(indeks)
    End Function

    Public Function Dan(ByVal datum As Date) As String
        Return Path.Combine(Imenik, datum.ToShortDateString() & ".txt")
    End Function

    ''' <summary>
    ''' A day's file as the program writes it: a task a line, five tab-separated fields, CRLF.
    ''' </summary>
    Public Sub ZapisiDan(ByVal datum As Date, ByVal ParamArray vrstice() As String)
        File.WriteAllText(Dan(datum), String.Join(vbCrLf, vrstice) & vbCrLf)
    End Sub

    ''' <summary>
    ''' A task of today's in English.lng's words (priority, alarm yes or no, no alarm time).
    ''' </summary>
    Public Function Vrstica(ByVal zadeva As String, Optional ByVal ura As String = Nothing, Optional ByVal prednost As String = "Normal") As String
        Return String.Join(vbTab, zadeva, prednost, Today.ToShortDateString(), If(ura Is Nothing, "No", "Yes"), If(ura, "-"))
    End Function

    Public Function Zadeve(ByVal seznam As ListView) As String()
        Return seznam.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Public Function Odprto(ByVal ime As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = ime AndAlso f.Visible)
    End Function

    Private Function Polje(ByVal predmet As Object, ByVal ime As String) As Object
        Dim tip As Type = predmet.GetType()
        Do Until tip.GetField(ime, BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
            tip = tip.BaseType
        Loop
        Return tip.GetField(ime, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(predmet)
    End Function

    ''' <summary>
    ''' Runs delo and answers each modal window that it opens, so that no test waits on one: a
    ''' message box with odgovor, a file dialog with the file name
    ''' datoteka, the print dialog with its OK. Returns the texts of the message boxes.
    ''' </summary>
    Public Function Odgovarjaj(ByVal delo As Action, Optional ByVal odgovor As DialogResult = DialogResult.OK, Optional ByVal datoteka As String = Nothing) As List(Of String)
        Dim sporocila As New List(Of String)
        Using ura As New Timer With {.Interval = 100}
            AddHandler ura.Tick, Sub()
                                     For Each okno As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray()
                                         If okno.GetType().Name = "MessageBoxForm" Then
                                             sporocila.Add(Polje(okno, "msgbox_text"))
                                             okno.DialogResult = odgovor
                                         ElseIf okno.GetType().Name = "DialogForm" Then
                                             Dim pogovor As Object = Polje(okno, "owner")
                                             If TypeOf pogovor Is FileDialog Then
                                                 CType(Polje(pogovor, "fileNameComboBox"), ComboBox).Text = datoteka
                                                 CType(Polje(pogovor, "openSaveButton"), Button).PerformClick()
                                             Else
                                                 CType(Polje(pogovor, "accept_button"), Button).PerformClick()
                                             End If
                                         End If
                                     Next
                                 End Sub
            ura.Start()
            delo()
            Pocakaj(200)
        End Using
        Return sporocila
    End Function

    ''' <summary>
    ''' Takes the printed pages as pictures instead of sending them to the printer.
    ''' </summary>
    Public Class Zajem
        Inherits PrintController
        Public ReadOnly Strani As New List(Of Bitmap)

        Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
            Dim stran As New Bitmap(e.PageBounds.Width, e.PageBounds.Height)
            Strani.Add(stran)
            Dim g As Graphics = Graphics.FromImage(stran)
            g.Clear(Color.White)
            Return g
        End Function
    End Class
End Module
