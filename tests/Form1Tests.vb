Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub StartOpensForm1WithItsTableAndEndEndsTheProgram()
        Dim program As New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing))
        program.Start()
        Dim f As Form1 = Nothing
        For tries = 1 To 100
            f = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
            If f IsNot Nothing AndAlso f.IsHandleCreated Then Exit For
            Thread.Sleep(100)
        Next
        ' Invoke runs once the message loop has started, after Form1_Load.
        Assert.True(CBool(f.Invoke(Function() f.Visible AndAlso f.m = 59 AndAlso f.N(59) = 2D ^ 59)))
        f.Invoke(Sub() f.cmdEnd.PerformClick())
        Assert.True(program.Join(10000), "終了 did not end the program")
    End Sub

    <Theory>
    <InlineData("1000", "2", "10", " 24")>
    <InlineData("99999999999973", "12345678901234", "98765432109876", " 96551196823401")>
    Public Sub ComputeShowsModOfPower(n As String, a As String, k As String, expected As String)
        Assert.Equal(expected, Compute(n, a, k))
    End Sub

    ' A mod N = 0; a square that turns 0 mod N while a higher bit of K is set; K = 0.
    <Theory>
    <InlineData("15", "30", "3", " 0")>
    <InlineData("16", "2", "5", " 0")>
    <InlineData("10", "7", "0", " 1")>
    Public Sub ComputeShortcuts(n As String, a As String, k As String, expected As String)
        Assert.Equal(expected, Compute(n, a, k))
    End Sub

    ' Input over 14 characters, or N empty (taken as 0).
    <Theory>
    <InlineData("123456789012345", "2", "10", "N Over")>
    <InlineData("1000", "123456789012345", "10", "A Over")>
    <InlineData("1000", "2", "123456789012345", "K Over")>
    <InlineData("", "2", "10", "N = 0")>
    Public Sub RejectedInputShowsItsMessage(n As String, a As String, k As String, expected As String)
        Dim message As String = Nothing
        Assert.Equal("", Compute(n, a, k, message))
        Assert.Equal(expected, message)
    End Sub

    ' Shows Form1 so that Form1_Load builds the table, fills N, A and K, presses 実行 and returns txtMod.
    ' A timer closes any message box and hands back its text, which Mono's box keeps in msgbox_text.
    Private Shared Function Compute(n As String, a As String, k As String, Optional ByRef message As String = Nothing) As String
        Using f As New Form1()
            f.Show()
            f.txtN.Text = n
            f.txtA.Text = a
            f.txtK.Text = k
            Dim shown As String = Nothing
            Using closer As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler closer.Tick,
                    Sub()
                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot f).ToList()
                            shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                            box.Close()
                        Next
                    End Sub
                closer.Start()
                f.cmdJikou.PerformClick()
            End Using
            message = shown
            Return f.txtMod.Text
        End Using
    End Function
End Class
