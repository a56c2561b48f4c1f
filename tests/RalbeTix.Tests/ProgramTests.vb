Imports RalbeTix

''' <summary>
''' What the program's tests share: the settings that reach the stand-ins that scripts/test.sh
''' starts (web service, Fishbowl API and databases), and a timer that answers the dialogs a call
''' opens. The settings live under the $HOME the script gives this run.
''' </summary>
Public MustInherit Class ProgramTests
    Protected Const WebServiceUser As String = "demo"
    Protected Const WebServicePassword As String = "demo123"

    Friend ReadOnly Settings As RalbeTix.My.MySettings = RalbeTix.My.MySettings.Default

    ''' <summary>
    ''' Points the program at the web-service stand-in, as the URL setting of its exe config does
    ''' when it runs on its own.
    ''' </summary>
    Public Sub New()
        Settings("LanriVia_Fishbowl_ws_Integration") = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("WS_PORT"), "8077") & "/integration.asmx"
    End Sub

    ''' <summary>
    ''' Saved settings that reach every stand-in, stored as the program stores them (the MySQL
    ''' database).
    ''' </summary>
    Protected Sub UseWorkingSettings()
        Settings.WebServiceUsername = WebServiceUser
        Settings.WebServicePassword = encryptString(WebServicePassword)
        Settings.FishbowlServer = "127.0.0.1"
        Settings.FishbowlPort = 28192
        Settings.FishbowlUser = "admin"
        Settings.FishbowlPass = encryptString("admin")
        Settings.FishbowlDatabase = ""
        Settings.MySQLServer = "127.0.0.1"
        Settings.MySQLPort = 33061
        Settings.MySQLDatabaseName = "fishbowl"
        Settings.MySQLUser = "gone"
        Settings.MySQLPw = encryptString("fishbowl")
        Settings.ItemLocationIDs = ""
        Settings.Save()
    End Sub

    ''' <summary>
    ''' The Firebird stand-in's database file (stubs/fishbowl-fdb/start.sh).
    ''' </summary>
    Protected Shared ReadOnly Property FirebirdDatabase As String
        Get
            Return If(Environment.GetEnvironmentVariable("FISHBOWL_FDB"), "/tmp/ralbetix-fishbowl-fdb/fishbowl.fdb")
        End Get
    End Property

    ''' <summary>
    ''' Runs action while a timer answers every dialog that opens on this thread: answer handles a
    ''' dialog it knows and returns True; any other is cancelled. Returns what was cancelled: a
    ''' message box's text, else the dialog's type name.
    ''' </summary>
    Protected Function ClosingDialogs(action As Action, Optional answer As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim closed As New List(Of String)
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f.Modal AndAlso Not (answer IsNot Nothing AndAlso answer(f)) Then
                                               Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                               closed.Add(If(text Is Nothing, f.GetType().Name, CStr(text.GetValue(f))))
                                               f.DialogResult = DialogResult.Cancel
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return closed
    End Function
End Class
