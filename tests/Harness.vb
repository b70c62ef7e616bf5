Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports Npgsql

''' <summary>
''' Starts the program in this process as its start does (the runner runs from the build folder,
''' so the program finds its INI folder there), and drives it: keys go through the same message
''' handling as the keyboard's, and each dialog that opens is handed to the next queued answer.
''' </summary>
Public Module Harness
    Public ReadOnly Property TestDB As String = If(Environment.GetEnvironmentVariable("H5034MT_TEST_DB"),
                                                   "Host=localhost;Port=5432;Database=h5034mt_test;Username=h5034mt;Password=h5034mt")
    Public ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly SettingsFile As String = Path.Combine(Dir, "INI", "初期設定.xml")
    Public ReadOnly DefinitionFile As String = Path.Combine(Dir, "INI", "H5034MT_商品閲覧.xml")
    Private ReadOnly mstrSettings As String = File.ReadAllText(Path.Combine(Dir, "shipped", "初期設定.xml"))
    Private ReadOnly mbytDefinition As Byte() = File.ReadAllBytes(Path.Combine(Dir, "shipped", "H5034MT_商品閲覧.xml"))

    Public Frm As Form
    ''' <summary>Text of every message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly mqueAnswers As New Queue(Of Action(Of Form))
    Private ReadOnly mqueLater As New Queue(Of Action)
    Private ReadOnly mlstSeen As New List(Of Form)
    Private WithEvents mtmrDialogs As New Timer With {.Interval = 50}
    Private ReadOnly mmthWndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>Fresh tables and rows, the shipped settings pointed at the test database with the given changes, the shipped screen definition.</summary>
    Public Sub Reset(ParamArray strSettings() As String)
        Using cnn As New NpgsqlConnection(TestDB)
            cnn.Open()
            Using cmd As New NpgsqlCommand("DROP SCHEMA public CASCADE; CREATE SCHEMA public;" &
                                           File.ReadAllText(Path.Combine(Dir, "schema.sql")) & File.ReadAllText(Path.Combine(Dir, "testdata.sql")), cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim xml As XDocument = XDocument.Parse(mstrSettings)
        xml.Root.Element("Xmlオラクル").Value = TestDB
        For i As Integer = 0 To strSettings.Length - 1 Step 2
            xml.Root.Element(strSettings(i)).Value = strSettings(i + 1)
        Next
        xml.Save(SettingsFile)
        File.WriteAllBytes(DefinitionFile, mbytDefinition)
        Messages.Clear()
        mqueAnswers.Clear()
        mqueLater.Clear()
    End Sub

    Public Sub Sql(ByVal strSQL As String)
        Using cnn As New NpgsqlConnection(TestDB)
            cnn.Open()
            Using cmd As New NpgsqlCommand(strSQL, cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Scalar(ByVal strSQL As String) As Object
        Using cnn As New NpgsqlConnection(TestDB)
            cnn.Open()
            Using cmd As New NpgsqlCommand(strSQL, cnn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Starts the program as a new process would: its shared module first, then the main form.</summary>
    Public Function Start() As Form
        Dim typMain As Type = GetType(H5034MT.mFrmH5034MT).Assembly.GetType("H5034MT.modH5034MT_Main")
        typMain.TypeInitializer.Invoke(Nothing, Nothing)
        mlstSeen.Clear()
        Frm = New H5034MT.mFrmH5034MT()
        mtmrDialogs.Start()
        Frm.Show()
        Pump()
        Return Frm
    End Function

    Public Sub Finish()
        mtmrDialogs.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    Public Sub Pump(Optional ByVal intMs As Integer = 300)
        Dim dtmEnd As Date = Now.AddMilliseconds(intMs)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < dtmEnd
    End Sub

    ''' <summary>The next dialog that opens gets this answer.</summary>
    Public Sub Answer(ByVal actAnswer As Action(Of Form))
        mqueAnswers.Enqueue(actAnswer)
    End Sub

    ''' <summary>Runs once every queued answer is used, while a dialog is still open.</summary>
    Public Sub Later(ByVal act As Action)
        mqueLater.Enqueue(act)
    End Sub

    ''' <summary>The next message box is answered with this button.</summary>
    Public Sub Answer(ByVal enmResult As DialogResult)
        Answer(Sub(f) f.DialogResult = enmResult)
    End Sub

    Private Sub mtmrDialogs_Tick(sender As Object, e As EventArgs) Handles mtmrDialogs.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f Is Frm OrElse mlstSeen.Contains(f) OrElse Not f.Visible Then Continue For
            mlstSeen.Add(f)
            Dim fld As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If fld IsNot Nothing Then Messages.Add(CStr(fld.GetValue(f)))
            If mqueAnswers.Count > 0 Then
                mqueAnswers.Dequeue()(f)
            Else
                f.DialogResult = DialogResult.Cancel
            End If
            Exit Sub
        Next
        If mqueAnswers.Count = 0 AndAlso mqueLater.Count > 0 AndAlso Application.OpenForms.Count > 1 Then mqueLater.Dequeue()()
    End Sub

    ''' <summary>The control of that name on the screen (or in the open dialog f).</summary>
    Public Function Ctl(Of T As Control)(ByVal strName As String, Optional ByVal f As Form = Nothing) As T
        Return CType((If(f, Frm)).Controls.Find(strName, True).Single(), T)
    End Function

    Public Function Txt(ByVal strName As String) As String
        Return Ctl(Of Control)(strName).Text
    End Function

    Public Function Focused(Optional ByVal f As Form = Nothing) As Control
        Dim c As Control = If(f, Frm)
        Do
            Dim n As Control = c.Controls.Cast(Of Control).FirstOrDefault(Function(x) x.ContainsFocus)
            If n Is Nothing Then Return c
            c = n
        Loop
    End Function

    ''' <summary>Types the text into the focused box, character by character.</summary>
    Public Sub Type(ByVal strText As String, Optional ByVal f As Form = Nothing)
        For Each chr As Char In strText
            Post(Focused(f), &H102, AscW(chr))
        Next
        Pump(50)
    End Sub

    ''' <summary>Presses and releases the key in the focused control of the screen (or of dialog f).</summary>
    Public Sub Press(ByVal key As Keys, Optional ByVal f As Form = Nothing)
        Post(Focused(f), &H100, key)
        If Not (If(f, Frm)).IsDisposed Then Post(Focused(f), &H101, key)
        Pump()
    End Sub

    Public Sub Down(ByVal key As Keys)
        Post(Focused(), &H100, key)
        Pump()
    End Sub

    Public Sub Up(ByVal key As Keys)
        Post(Focused(), &H101, key)
        Pump()
    End Sub

    ''' <summary>Shift held down around the key, as the function key bar's second set is reached.</summary>
    Public Sub PressShifted(ByVal key As Keys)
        Down(Keys.ShiftKey)
        Press(key)
        Up(Keys.ShiftKey)
    End Sub

    Private Sub Post(ByVal c As Control, ByVal intMsg As Integer, ByVal intParam As Integer)
        Dim msg As Message = Message.Create(c.Handle, intMsg, New IntPtr(intParam), IntPtr.Zero)
        If Not c.PreProcessMessage(msg) Then mmthWndProc.Invoke(c, New Object() {msg})
    End Sub

    ''' <summary>Types a store and a product code and looks the product up as a user does.</summary>
    Public Sub LookUp(ByVal strTenpo As String, ByVal strCd As String)
        Ctl(Of Control)("txt店舗").Focus()
        Type(strTenpo)
        Press(Keys.Tab)
        Type(strCd)
        Press(Keys.Enter)
    End Sub
End Module

''' <summary>Each test starts from fresh rows and the shipped settings, and ends with every window closed.</summary>
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class ProgramTests
    <SetUp>
    Public Sub SetUp()
        Reset()
    End Sub

    <TearDown>
    Public Sub TearDown()
        Finish()
    End Sub
End Class
