' Computes A^K mod N from three text boxes using square-and-multiply. The Load handler first fills
' N with successive powers of two and sets m to the highest index used. The button handler then
' relies on both to split K into bits stored in K before multiplying. Da, Dk and Dn hold the
' parsed inputs.
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        Me.Close()
    End Sub

    Private Sub cmdJikou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJikou.Click
        Dim Dsquare As Decimal              'Ａ^(2^j) Mod N
        Dim Da2 As Decimal                  'Ａ
        Dim Dmod As Decimal                 '剰余


        ' Capping each input at 14 characters keeps values below 10^14, so the product of two
        ' residues stays under 10^28 and fits in Decimal.
        If Len(txtA.Text) > 14 Then
            MsgBox("A Over")
            Exit Sub
        End If
        If Len(txtK.Text) > 14 Then
            MsgBox("K Over")
            Exit Sub
        End If
        If Len(txtN.Text) > 14 Then
            MsgBox("N Over")
            Exit Sub
        End If

        '２進として保持する変数
        Me.Da = Val(txtA.Text)
        Dk = Val(txtK.Text)
        Dn = Val(txtN.Text)
        If Dn = 0 Then
            MsgBox("N = 0")
            Exit Sub
        End If


        'Ｋの２進数を求める
        Dim i As Short              'ＮもしくはＡの２進数の内、左から数えてＮ=1 を１として桁位置号数
        Dim Dw_K As Decimal         'Ｋの２進数を求める為の、引くための２進数
        Dw_K = Dk
        ' Greedy subtraction from the largest power down sets K(i) to bit i of K; for K=5 it gives
        ' K(2)=1, K(1)=0, K(0)=1.
        For i = m To 0 Step -1
            If Dw_K >= N(i) Then
                K(i) = 1
                Dw_K = Dw_K - N(i)
            Else
                K(i) = 0
            End If
        Next

        'ＭＯＤ 剰余計算
        Da2 = Me.Da Mod Dn
        ' A zero residue makes every positive power zero, and only K=0 yields 1 Mod N.
        If Da2 = 0 Then
            Dmod = 0
            If Dk = 0 Then
                Dmod = 1 Mod Dn
            End If
            txtMod.Text = Str(Dmod)
            Exit Sub
        End If

        If K(0) = 0 Then
            Dmod = 1
        Else
            Dmod = Da2
        End If

        ' Each pass squares Da2 to A^(2^j) mod N and multiplies it in where bit j is set; for A=3,
        ' K=5, N=7, Dmod goes from 3 to 3*4 Mod 7 = 5.
        For j As Short = 1 To m Step 1
            Dsquare = Da2 * Da2 Mod Dn 'ＮＯＴ （Ａ＊Ａ）
            If Dsquare = 0 Then             'オーバーフローとは実は、答えが０に近いのでＬｏｎｇより小さいため
                ' Once a square is zero, every later square is zero, so any remaining set bit
                ' forces the result to 0.
                For i = j To m
                    If K(i) = 1 Then
                        Dmod = 0
                    End If
                Next
                Exit For
            End If
            If K(j) = 1 Then
                Dmod = Dmod * Dsquare Mod Dn
            End If
            Da2 = Dsquare
        Next j

        txtMod.Text = Str(Dmod)

    End Sub
    '----------------------------------------
    Public Da As Decimal        ' 0 to 10 ^ 28 -1
    Public Dk As Decimal
    Public Dn As Decimal

    Public N(200) As Decimal  ' のインデックスは 0 から 200
    Public Dzyogen As Decimal
    Public K(200) As Byte
    Public m As Short

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dzyogen = 10 ^ 18

        N(0) = 1
        Dim i As Short = 0
        ' Doubling stops at the first power above 10^18, which is 2^60, so m becomes 59 and N(0)
        ' to N(59) cover any K of up to 14 digits.
        Do While Dzyogen >= N(i)
            N(i + 1) = N(i) * 2
            i = i + 1
        Loop
        m = i - 1


    End Sub


End Class
