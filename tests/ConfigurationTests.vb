Imports System.IO
Imports System.Windows.Forms
Imports WindowsApplication1
Imports Xunit

' The form reads and writes fukiya.cfg in the current directory, which is one for the
' whole process: these tests stay in one class so that xunit runs them one after another.
Public Class ConfigurationTests
    Implements IDisposable

    ''' <summary>
    ''' Captured when the fields are initialised, which happens before the constructor body changes
    ''' the current directory, so Dispose can put the process back where it was.
    ''' </summary>
    Private ReadOnly OldDirectory As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' xunit creates a new instance of the class for each test, so each test gets its own fresh
    ''' folder and starts with no fukiya.cfg in it.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' From here on, the bare "fukiya.cfg" in the tests and in the form refers to a file in
        ' this folder.
        Directory.SetCurrentDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The old directory is restored before the delete, so the folder is no longer the current
        ' directory when it and any file a test left in it are removed.
        Directory.SetCurrentDirectory(OldDirectory)
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Tests read the controls only after Show, because only then do they hold the file's values.
    ''' </summary>
    Private Shared Function Open() As configuration
        Dim form As New configuration()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub Open_ShowsTheNineValuesOfTheFileAndMasksThePassword()
        ' The fields are in this order: to, from, SMTP server, port, timeout, SSL, auth, ID and
        ' password, which is the order of the asserts below.
        File.WriteAllText("fukiya.cfg", "to,from,smtp,587,3000,True,False,id,pw")
        Using form = Open()
            Assert.Equal("to", form.Controls("TextBox_To").Text)
            Assert.Equal("from", form.Controls("TextBox_From").Text)
            Assert.Equal("smtp", form.Controls("TextBox_SMTP").Text)
            Assert.Equal("587", form.Controls("TextBox_Port").Text)
            Assert.Equal("3000", form.Controls("TextBox_Timeout").Text)
            Assert.True(CType(form.Controls("CheckBox_SSL"), CheckBox).Checked)
            Assert.False(CType(form.Controls("CheckBox_Auth"), CheckBox).Checked)
            Assert.Equal("id", form.Controls("TextBox_ID").Text)
            Assert.Equal("pw", form.Controls("TextBox_Pass").Text)
            Assert.Equal("*"c, CType(form.Controls("TextBox_Pass"), TextBox).PasswordChar)
        End Using
    End Sub

    <Fact>
    Public Sub Open_WithoutFileCreatesAnEmptyOneAndKeepsTheDefaults()
        Using form = Open()
            ' When the file is missing, the form creates an empty one and keeps its defaults of
            ' port 25 and timeout 5000.
            Assert.Equal("", File.ReadAllText("fukiya.cfg"))
            Assert.Equal("25", form.Controls("TextBox_Port").Text)
            Assert.Equal("5000", form.Controls("TextBox_Timeout").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Open_WithFewerThanNineValuesKeepsTheDefaults()
        ' With eight values, none are loaded, not just the missing ninth; To stays empty, as shown
        ' below.
        File.WriteAllText("fukiya.cfg", "to,from,smtp,587,3000,True,False,id")
        Using form = Open()
            Assert.Equal("", form.Controls("TextBox_To").Text)
            Assert.Equal("25", form.Controls("TextBox_Port").Text)
            Assert.Equal("5000", form.Controls("TextBox_Timeout").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Save_OverwritesTheFileWithTheNineValuesAndCloses()
        ' There are ten values here, so the assert below shows that saving writes exactly nine and
        ' drops the extra "old".
        File.WriteAllText("fukiya.cfg", "a,b,c,25,5000,False,True,d,e,old")
        Dim form = Open()
        form.Controls("TextBox_To").Text = "to"
        form.Controls("TextBox_From").Text = "from"
        form.Controls("TextBox_SMTP").Text = "smtp"
        form.Controls("TextBox_Port").Text = "587"
        form.Controls("TextBox_Timeout").Text = "3000"
        CType(form.Controls("CheckBox_SSL"), CheckBox).Checked = True
        CType(form.Controls("CheckBox_Auth"), CheckBox).Checked = False
        form.Controls("TextBox_ID").Text = "id"
        form.Controls("TextBox_Pass").Text = "pw"
        ' PerformClick runs the handler synchronously. Saving closes the form, so no Using is
        ' needed.
        CType(form.Controls("Button_save_config"), Button).PerformClick()
        Assert.Equal("to,from,smtp,587,3000,True,False,id,pw", File.ReadAllText("fukiya.cfg"))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub Save_WithAPortThatIsNoNumberShowsAMessageAndKeepsTheFileAndTheWindow()
        File.WriteAllText("fukiya.cfg", "to,from,smtp,587,3000,True,False,id,pw")
        Dim MessageShown As Boolean = False
        ' The message is modal and blocks PerformClick until it is closed. A Forms timer ticks on
        ' the UI thread inside that message's loop and closes it after 100 ms.
        Using form = Open(), MessageCloser As New Timer With {.Interval = 100}
            AddHandler MessageCloser.Tick, Sub()
                                               ' Stopping first makes the handler run only once.
                                               MessageCloser.Stop()
                                               ' The first open form other than the configuration
                                               ' window is taken as the message.
                                               Dim Message = Application.OpenForms.Cast(Of Form)().First(Function(f) f IsNot form)
                                               MessageShown = True
                                               Message.Close()
                                           End Sub
            MessageCloser.Start()
            ' An empty port is not a number.
            form.Controls("TextBox_Port").Text = ""
            CType(form.Controls("Button_save_config"), Button).PerformClick()
            Assert.True(MessageShown)
            Assert.False(form.IsDisposed)
            Assert.Equal("to,from,smtp,587,3000,True,False,id,pw", File.ReadAllText("fukiya.cfg"))
        End Using
    End Sub

    <Fact>
    Public Sub Save_KeepsCommasAndQuotesInTheValuesForTheNextOpen()
        ' No file exists yet, so this save creates it.
        Dim form = Open()
        form.Controls("TextBox_To").Text = "a@x,b@y"
        form.Controls("TextBox_ID").Text = "i,d"
        form.Controls("TextBox_Pass").Text = "p,""w"
        CType(form.Controls("Button_save_config"), Button).PerformClick()
        ' The first form was disposed by the save, so the file is read again by a new form.
        Using again = Open()
            Assert.Equal("a@x,b@y", again.Controls("TextBox_To").Text)
            ' The untouched port keeps its default, which shows that the quoting of the other
            ' fields does not shift the positions.
            Assert.Equal("25", again.Controls("TextBox_Port").Text)
            Assert.Equal("i,d", again.Controls("TextBox_ID").Text)
            Assert.Equal("p,""w", again.Controls("TextBox_Pass").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_ClosesAndLeavesTheFileAsItWas()
        File.WriteAllText("fukiya.cfg", "to,from,smtp,587,3000,True,False,id,pw")
        Dim form = Open()
        form.Controls("TextBox_To").Text = "changed"
        ' Cancel disposes the form without writing, so the edit to To is lost.
        CType(form.Controls("Button_cancel_config"), Button).PerformClick()
        Assert.Equal("to,from,smtp,587,3000,True,False,id,pw", File.ReadAllText("fukiya.cfg"))
        Assert.True(form.IsDisposed)
    End Sub
End Class
