Imports System.IO
Imports System.Reflection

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
    Public Function OpenScreen() As MT1210.frmMT1210
        FreshData()
        Dim frm As New MT1210.frmMT1210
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

End Module
