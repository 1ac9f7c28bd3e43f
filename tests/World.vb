<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Form1 as a player does, with Sound off: the stand-in world client's chat file in
''' VZDAPI_CHAT, the form shown, its controls clicked, and every dialog that opens answered and
''' recorded.
''' </summary>
Public MustInherit Class World
    Implements IDisposable

    Protected ReadOnly ChatFile As String = Path.GetTempFileName()
    Protected Form As Form1
    ''' <summary>The text of each message box, or the type name of another dialog, in order.</summary>
    Protected ReadOnly Dialogs As New List(Of String)
    Protected Answer As DialogResult = DialogResult.OK
    Private WithEvents DialogTimer As New Timer With {.Interval = 50}

    Protected Sub New()
        Environment.SetEnvironmentVariable("VZDAPI_CHAT", ChatFile)
        Environment.SetEnvironmentVariable("VZDAPI_BUTTONS", "")
        Settings.SoundsOn = "No"
        File.WriteAllText(ChatFile, "")
        DialogTimer.Start()
    End Sub

    Private Sub DialogTimer_Tick(sender As Object, e As EventArgs) Handles DialogTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dialogs.Add(If(text Is Nothing, f.GetType().Name, text.GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Protected Shared ReadOnly Property Settings As Object
        Get
            Return GetType(Form1).Assembly.GetType("Master_Mind.My.MySettings").GetProperty("Default").GetValue(Nothing)
        End Get
    End Property

    Protected Function StartForm() As Form1
        Form = New Form1()
        Form.Show()
        Return Form
    End Function

    Protected Sub Chat(ParamArray lines As String())
        File.AppendAllLines(ChatFile, lines)
    End Sub

    Protected Function ChatLines() As String()
        Return File.ReadAllLines(ChatFile)
    End Function

    ''' <summary>A control, menu item or other field of Form1 by its name.</summary>
    Protected Function Part(name As String) As Object
        Return Member(name, Nothing)
    End Function

    ''' <summary>Reads a field or property of Form1, or calls its method with args.</summary>
    Protected Function Member(name As String, ParamArray args As Object()) As Object
        Const all = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim p = GetType(Form1).GetProperty(name, all)
        If p IsNot Nothing Then Return p.GetValue(Form)
        Dim f = GetType(Form1).GetField(name, all)
        If f IsNot Nothing Then Return f.GetValue(Form)
        Return GetType(Form1).GetMethod(name, all).Invoke(Form, args)
    End Function

    ''' <summary>Clicks a control or menu item as the player does: it must be there to click.</summary>
    Protected Sub Click(name As String)
        Dim c = Part(name)
        If TypeOf c Is ToolStripItem Then
            Assert.True(c.Enabled, name & " is disabled")
            c.PerformClick()
            Return
        End If
        Assert.True(c.Enabled AndAlso c.Visible, name & " can't be clicked")
        For Each raise In {"OnClick", "OnMouseClick"}
            GetType(Control).GetMethod(raise, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
        Next
    End Sub

    ''' <summary>The host's ESP of a board: level|points|round|board|0|0|solution|N|lastChar|.</summary>
    Protected Function Spin(level As Integer, points As Integer, round As Integer, board As String, solution As String) As String
        Return "ESP from HOST: Spin|" & Member("EncryptSpin", level & "|" & points & "|" & round & "|" & board.PadRight(32, "6"c) & "|0|0|" & solution & "|N|A|")
    End Function

    ''' <summary>Registers with HOST and gets the board of round 1.</summary>
    Protected Sub StartRound(level As Integer, board As String, solution As String)
        StartForm()
        Chat("HOST: ** Welcome to the Game of Master Mind **", "HOST: ** Get Your Gems for Round 1 **", Spin(level, 0, 1, board, solution))
        Click("btnRegister")
        Click("btnGetGems")
    End Sub

    ''' <summary>Picks each gem of colours (digits 0 to 5) from its felt and places it in cells first, first + 1, ...</summary>
    Protected Sub Place(first As Integer, colours As String)
        For i = 0 To colours.Length - 1
            Click("pic0" & (Val(colours(i)) + 1) & "Felt")
            Click("pic" & Format(first + i, "00"))
        Next
    End Sub

    ''' <summary>The fields of the newest SpinSend that the program ESPed the host, decrypted.</summary>
    Protected Function LastSpinSend() As String()
        Dim line = ChatLines().Last(Function(l) l.StartsWith("ESP to HOST: SpinSend|"))
        Return CStr(Member("DecryptSpin", line.Substring("ESP to HOST: SpinSend|".Length))).Split("|"c)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer = DialogResult.Yes
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Dispose()
        DialogTimer.Dispose()
        File.Delete(ChatFile)
    End Sub
End Class
