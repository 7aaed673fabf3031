' Test helpers: the program's folders as it finds them, and answers to the dialogs it opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestEnv
    ''' <summary>The folder above the running exe's folder, where the program keeps LANGUAGE, DATA, CSV, UNKNOWN and STC.</summary>
    Public ReadOnly Property Root As String
        Get
            Return Path.GetFullPath(Path.Combine(Application.StartupPath, "..")) & Path.DirectorySeparatorChar
        End Get
    End Property

    ''' <summary>Empties the program's folders and puts the given language file in place as Language.def.</summary>
    Public Sub Reset(Optional ByVal language As String = "ja")
        For Each d In {"LANGUAGE", "DATA", "CSV", "UNKNOWN", "STC"}
            If Directory.Exists(Root & d) Then Directory.Delete(Root & d, True)
        Next
        Directory.CreateDirectory(Root & "LANGUAGE")
        Dim here = Path.GetDirectoryName(New Uri(GetType(TestEnv).Assembly.CodeBase).LocalPath)
        For Each f In {"Language.ja", "Language.en-us"}
            File.Copy(Path.Combine(here, f), Root & "LANGUAGE/" & f)
        Next
        File.Copy(Root & "LANGUAGE/Language." & language, Root & "LANGUAGE/Language.def")
        Global.StringTracerPC.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>The texts of the language file in use, a line each as LanguageItemList holds them.</summary>
    Public Function Lines() As String()
        Return File.ReadAllLines(Root & "LANGUAGE/Language.def")
    End Function

    ''' <summary>A DialogDriver answer: picks the first customer of the first kana tab and presses OK.</summary>
    Public ReadOnly PickFirstCustomer As Action(Of dlgKokyaku) = Sub(d)
                                                                     d.lstKanaA.SelectedIndex = 0
                                                                     d.OK_Button.PerformClick()
                                                                 End Sub

    ''' <summary>Writes a DATA table as the program keeps it: UTF-8, every field quoted, a trailing comma.</summary>
    Public Sub WriteTable(ByVal name As String, ByVal ParamArray rows()() As String)
        Directory.CreateDirectory(Root & "DATA")
        File.WriteAllLines(Root & "DATA/" & name, rows.Select(Function(r) String.Join(",", r.Select(Function(v) """" & v & """")) & ","))
    End Sub
End Module

''' <summary>
''' Answers, in order, each modal window the code opens while it runs (a dialog or a message box); a
''' window with no answer left is closed, and the text of every message box is kept in Messages.
''' A message box is answered with its first button (Yes, OK) while Confirm is set, else closed.
''' </summary>
Public Class DialogDriver
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Confirm As Boolean
    Private ReadOnly answers As New Queue(Of [Delegate])
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents tmr As New Timer With {.Interval = 50}

    ''' <param name="answers">Each an Action(Of T) for the form type T it expects.</param>
    Public Sub New(ByVal ParamArray answers() As [Delegate])
        For Each f As Form In Application.OpenForms
            seen.Add(f)
        Next
        For Each a In answers
            Me.answers.Enqueue(a)
        Next
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If seen.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
            seen.Add(f)
            Dim msg = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If msg IsNot Nothing Then
                Messages.Add(CStr(msg.GetValue(f)))
                If Confirm Then f.Controls.OfType(Of Button)().First().PerformClick() Else f.Close()
            ElseIf answers.Count > 0 Then
                answers.Dequeue().DynamicInvoke(f)
            Else
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
