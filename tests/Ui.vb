Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports App = Özel_Ders_Takip_Büro.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on the one UI thread (My.Forms keeps its default forms per thread), in a folder
''' of its own with a fresh data.mdb, and answers the program's message boxes from a timer.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Template As String = Path.GetDirectoryName(GetType(Ui).Assembly.Location)
    Private Answerer As System.Windows.Forms.Timer
    ''' <summary>"CAPTION: text" of each message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The buttons to press in the next message boxes; the first button when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>The file that the next file dialog picks.</summary>
    Public Dosya As String
    ''' <summary>The pages of the last print preview.</summary>
    Public Sayfalar As New List(Of Bitmap)

    Sub New()
        Dim thread As New Thread(Sub()
                                     Answerer = New System.Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler Answerer.Tick, AddressOf Answer
                                     Answerer.Start()
                                     For Each job In Work.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
    End Sub

    Public Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Dim folder = Path.Combine(Path.GetTempPath(), "odtb-" & Guid.NewGuid().ToString("N"))
                             Directory.CreateDirectory(folder)
                             File.Copy(Path.Combine(Template, "data.mdb"), Path.Combine(folder, "data.mdb"))
                             File.Copy(Path.Combine(Template, "logo.png"), Path.Combine(folder, "logo.png"))
                             Environment.CurrentDirectory = folder
                             Messages.Clear()
                             Answers.Clear()
                             Dosya = Nothing
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             For Each form In Application.OpenForms.Cast(Of Form).ToList()
                                 form.Dispose()
                             Next
                             ' Drops every default form, so the next test starts from new ones.
                             For Each p In GetType(App.MyForms).GetProperties()
                                 If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(App.Forms, Nothing)
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        ' A print preview is closed once it has made its pages, and their count is noted.
        For Each preview In Application.OpenForms.OfType(Of PrintPreviewDialog)().Where(Function(f) f.Visible).ToList()
            Dim pages = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(preview.PrintPreviewControl), Array)
            If pages Is Nothing Then Continue For
            Messages.Add("ÖNİZLEME: " & pages.Length & " sayfa")
            Sayfalar = pages.Cast(Of Object).Select(Function(p) New Bitmap(CType(p, Printing.PreviewPageInfo).Image)).ToList()
            preview.Close()
        Next
        ' A file dialog gets the file name typed in and its Open button pressed, once the timer's
        ' tick is over.
        For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso f.Tag Is Nothing).ToList()
            dialog.Tag = Dosya
            AllControls(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Dosya
            Dim open = AllControls(dialog).OfType(Of Button).First(Function(b) b.Text = "Open")
            dialog.BeginInvoke(New Action(AddressOf open.PerformClick))
        Next
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso Not f.IsDisposed).ToList()
            Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messages.Add(box.Text & ": " & CStr(text.GetValue(box)))
            Dim buttons = AllControls(box).OfType(Of Button)().ToList()
            ' Mono's message box buttons carry no DialogResult: they are told apart by their text.
            Dim wanted = If(Answers.Count > 0, Answers.Dequeue().ToString(), buttons(0).Text)
            Dim button = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted)
            If button Is Nothing Then Messages.Add("no button " & wanted) : button = buttons(0)
            button.PerformClick()
        Next
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Logs in through the login form as a user does.</summary>
    Public Sub Login(ByVal user As String, ByVal password As String)
        App.Forms.frmgiris.Show()
        App.Forms.frmgiris.txtkuladi.Text = user
        App.Forms.frmgiris.txtkulsifre.Text = password
        App.Forms.frmgiris.btngiris.PerformClick()
    End Sub
End Module

Public Module Veri
    ''' <summary>The rows of a query on the test's data.mdb, each row's cells joined with "|".</summary>
    Public Function Satirlar(ByVal sql As String) As List(Of String)
        Dim sonuc As New List(Of String)
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=data.mdb")
            conn.Open()
            Using cmd = conn.CreateCommand()
                cmd.CommandText = sql
                Using dr = cmd.ExecuteReader()
                    While dr.Read()
                        sonuc.Add(String.Join("|", Enumerable.Range(0, dr.FieldCount).Select(Function(i) dr.GetValue(i).ToString())))
                    End While
                End Using
            End Using
        End Using
        Return sonuc
    End Function

    Public Sub Calistir(ByVal sql As String)
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=data.mdb")
            conn.Open()
            Using cmd = conn.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The visible cells of a grid's visible rows, each row's cells joined with "|".</summary>
    Public Function Gorunen(ByVal grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Where(Function(c) c.OwningColumn.Visible).Select(Function(c) c.Value & ""))).ToList()
    End Function
End Module
