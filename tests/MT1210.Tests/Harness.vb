Imports System.IO
Imports System.Reflection

' One screen at a time: the tests share the output folder, its database and settings file.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the real screen on a fresh copy of the stand-in database and drives it as a user does.</summary>
Public Module Harness

    Public ReadOnly OutDir As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly SettingsFile As String = Path.Combine(OutDir, "INI", "初期設定.xml")
    Private mstrPristine As String

    ''' <summary>Deletes the database (it is made anew from db/*.sql on open) and restores the settings file.</summary>
    Public Sub FreshData()
        If mstrPristine Is Nothing Then mstrPristine = File.ReadAllText(SettingsFile)
        File.WriteAllText(SettingsFile, mstrPristine)
        Dim strDb As String = Path.Combine(OutDir, "MT1210.db")
        If File.Exists(strDb) Then File.Delete(strDb)
    End Sub

    ''' <summary>Opens the main screen as the program's start does and waits until Shown has run.</summary>
    Public Function OpenScreen(Optional ByVal frm As MT1210.frmMT1210 = Nothing, Optional ByVal blnFresh As Boolean = True) As MT1210.frmMT1210
        If blnFresh Then FreshData()
        ' As the program's start does (My Project/Application.Designer.vb): ja-JP with the yen sign "\".
        Dim culture As New Globalization.CultureInfo("ja-JP")
        culture.NumberFormat.CurrencySymbol = "\"
        Threading.Thread.CurrentThread.CurrentCulture = culture
        If frm Is Nothing Then frm = New MT1210.frmMT1210
        frm.Show()
        Pump()
        Return frm
    End Function

    Public Sub Pump(Optional ByVal intMs As Integer = 300)
        Dim dtmEnd As Date = Now.AddMilliseconds(intMs)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < dtmEnd
    End Sub

    ''' <summary>A private member of the form (field value), where no user path reaches it.</summary>
    Public Function Member(Of T)(ByVal frm As Object, ByVal strName As String) As T
        Dim fld As FieldInfo = frm.GetType().GetField(strName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return CType(fld.GetValue(frm), T)
    End Function

    ''' <summary>Runs action on the first open form of type T once it shows (a modal dialog or message box).</summary>
    Public Sub WhenShown(ByVal fncMatch As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Visible AndAlso fncMatch(f) Then
                                         tmr.Stop()
                                         action(f)
                                         Return
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    Public Function Find(Of T As Control)(ByVal parent As Control) As T
        For Each ctl As Control In parent.Controls
            If TypeOf ctl Is T Then Return CType(ctl, T)
            Dim found As T = Find(Of T)(ctl)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>In a picker, selects the row whose first column is strCode and presses OK.</summary>
    Public Sub PickRow(ByVal f As Form, ByVal strCode As String)
        Dim lvw As ListView = Find(Of ListView)(f)
        For Each itm As ListViewItem In lvw.Items
            itm.Selected = (itm.Text.Trim() = strCode)
        Next
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>Types text into the dialog's first text box and presses OK.</summary>
    Public Sub Answer(ByVal f As Form, ByVal strText As String)
        Find(Of TextBox)(f).Text = strText
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Public Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>The text of a message box (Mono draws it; the form keeps it in a field).</summary>
    Public Function MessageText(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function

    ''' <summary>Clicks into a field; a leave check of the field before may move the focus on first, so click again.</summary>
    Public Function FocusField(ByVal frm As Form, ByVal strField As String) As Control
        Dim txt As Control = Member(Of Control)(frm, "_" & strField)
        For intTry As Integer = 1 To 3
            If txt.Focus() Then Exit For
            Pump(50)
        Next
        Pump(50)
        Return txt
    End Function

    ''' <summary>Types into a field of the screen and leaves it, as Tab does.</summary>
    Public Sub Enter(ByVal frm As Form, ByVal strField As String, ByVal strText As String)
        Dim txt As Control = FocusField(frm, strField)
        txt.Text = strText
        frm.SelectNextControl(txt, True, True, True, True)
        Pump()
    End Sub

    ''' <summary>A key as the form sees it first (KeyPreview), e.g. Home or End in the focused field.</summary>
    Public Sub Press(ByVal frm As Form, ByVal key As Keys)
        frm.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {New KeyEventArgs(key)})
        Pump()
    End Sub

    ''' <summary>F6 (new) with a product code that is not registered yet, as the new-product setup begins.</summary>
    Public Function NewProduct(ByVal strCode As String) As MT1210.frmMT1210
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Enter(frm, "txt店舗", "1")
        frm.CntFP.cntFkey_Down_Chk(6)
        Pump()
        Enter(frm, "txt商品", strCode)
        Return frm
    End Function

    ''' <summary>One value read straight from the stand-in database file.</summary>
    Public Function Db(ByVal strSQL As String) As Object
        Using cnn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(OutDir, "MT1210.db"))
            cnn.Open()
            Using cmd As Mono.Data.Sqlite.SqliteCommand = cnn.CreateCommand()
                cmd.CommandText = strSQL
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function Field(ByVal frm As Form, ByVal strField As String) As String
        Return Member(Of Control)(frm, "_" & strField).Text
    End Function

    ''' <summary>A function key as the user presses it (slots 13-24 are the Shift bank).</summary>
    Public Sub Key(ByVal frm As MT1210.frmMT1210, ByVal intSlot As Integer)
        frm.CntFP.cntFkey_Down_Chk(intSlot)
        Pump()
    End Sub

End Module
