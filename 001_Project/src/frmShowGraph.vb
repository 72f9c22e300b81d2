' Draws a diagram into a picture box: three five-point polylines from ColS.mn_curve0, mn_curve1
' and mn_curve2, two cross markers from ColS.mn_stress, value labels, axes and a legend. mn_draw
' does all drawing on whatever Graphics it is given, so the Paint handler and the clipboard copy
' produce the same picture. The radio buttons choose which first index of the ColS arrays is
' plotted. Each control event only calls picGraph.Refresh, so Paint redraws with the current
' choice.
Option Strict Off
Option Explicit On
Public Class frmShowGraph
#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加
    End Sub

#End Region

    ''' <summary>
    ''' Maps each data pair to pixels with index 1 on the horizontal axis and index 0 on the
    ''' vertical axis, where pixel y shrinks as the value grows. The caller owns g, so only the pen,
    ''' font and brush made here are disposed.
    ''' </summary>
    Private Sub mn_draw(ByRef g As Graphics)
        'mn_stress(長短フラグ(0=長期,1=短期),軸方向位置インデックス,曲げ方向(1=M,0=N))
        'mn_curve0(長短フラグ(0=長期,1=短期),軸方向位置インデックス,曲げ方向(1=M,0=N))
        'mn_curve1(長短フラグ(0=長期,1=短期),軸方向位置インデックス,曲げ方向(1=M,0=N))
        'mn_curve2(長短フラグ(0=長期,1=短期),軸方向位置インデックス,曲げ方向(1=M,0=N))
        Dim nc, mc, i, j As Integer
        Dim sx, sy As Single
        Dim points(4, 1) As Single
        Dim stpnts(4, 1) As Single
        Dim fnlpnts(4, 1) As Single
        Dim drawpnts(4, 1) As Integer
        Dim xu, yu As Integer            '各方向の座標軸
        Dim xst, xfn As Integer             '各方向の描画域
        Dim num, num1, yst As Integer
        Dim mnstr As String
        Dim kp As Integer   '長期設計用の柱降伏耐力の表示を行なう場合はkp=2

        ' tmpini is never assigned, so it keeps the Single default of 0 and acts as the horizontal
        ' minimum.
        Dim mmini, mmax, nmax, tmpini As Single


        ' The scan covers both first indices (0 and 1) of all three curves, so the scale stays the
        ' same when the radio choice changes. Because the bounds start at 0, mmini is never above
        ' 0 and mmax and nmax are never below 0, which keeps the origin inside the plot area.
        kp = 0
        mmini = 0 : mmax = 0 : nmax = 0
        For kp = 0 To 1
            For i = 0 To 4
                If mmini > ColS.mn_curve0(kp, i, 0) Then
                    mmini = ColS.mn_curve0(kp, i, 0)
                End If
                If mmini > ColS.mn_curve1(kp, i, 0) Then
                    mmini = ColS.mn_curve1(kp, i, 0)
                End If
                If mmini > ColS.mn_curve2(kp, i, 0) Then
                    mmini = ColS.mn_curve2(kp, i, 0)
                End If
                If mmax < ColS.mn_curve0(kp, i, 0) Then
                    mmax = ColS.mn_curve0(kp, i, 0)
                End If
                If mmax < ColS.mn_curve1(kp, i, 0) Then
                    mmax = ColS.mn_curve1(kp, i, 0)
                End If
                If mmax < ColS.mn_curve2(kp, i, 0) Then
                    mmax = ColS.mn_curve2(kp, i, 0)
                End If
                If nmax < ColS.mn_curve0(kp, i, 1) Then
                    nmax = ColS.mn_curve0(kp, i, 1)
                End If
                If nmax < ColS.mn_curve1(kp, i, 1) Then
                    nmax = ColS.mn_curve1(kp, i, 1)
                End If
                If nmax < ColS.mn_curve2(kp, i, 1) Then
                    nmax = ColS.mn_curve2(kp, i, 1)
                End If
            Next i
        Next kp


        ' kp picks which first index of the ColS arrays is drawn: 1 when RadDirY is checked,
        ' otherwise 0.
        If RadDirY.Checked Then
            kp = 1      '長期設計用の柱降伏耐力の表示を行なう場合はkp=2
        Else
            kp = 0
        End If


        For i = 0 To 4
            For j = 0 To 1
                points(i, j) = ColS.mn_curve0(kp, i, j)
                stpnts(i, j) = ColS.mn_curve1(kp, i, j)
                fnlpnts(i, j) = ColS.mn_curve2(kp, i, j)
            Next j
        Next i
        ' The margin is 20% of the width and is used on all four sides. Example: a 400x300 box
        ' gives num=80, plot x from 80 to 320 and plot y from 80 to 220.
        num = Int(0.2 * picGraph.Width) '余白をつくる
        xst = num
        xfn = picGraph.Width - num
        num1 = num
        yst = picGraph.Height - num
        ' The horizontal scale runs from 0 to nmax. If nmax is 0, or mmax equals mmini, there is
        ' no scale and only the cleared box is shown.
        If nmax - tmpini = 0 Or mmax - mmini = 0 Then
            g.Clear(Color.White)
            Exit Sub
        End If
        sx = (xfn - xst) / (nmax - tmpini)
        sy = (yst - num1) / (mmax - mmini)
        ' With tmpini at 0, xu works out to xst, so the vertical axis sits at the left edge of the
        ' plot. yu is where 0 falls vertically. With mmini=-100, mmax=300 and the 140-pixel height
        ' above, sy=0.35 and yu=220-35=185, while 300 maps to 185-105=80, the top margin.
        xu = CInt(xfn - sx * nmax)
        yu = CInt(yst + sy * mmini)
        g.Clear(Color.White)
        For i = 0 To 4
            drawpnts(i, 0) = CInt(xu + Int(sx * points(i, 1)))
            drawpnts(i, 1) = CInt(yu - Int(sy * points(i, 0)))
        Next i

        ' These are created only after the zero-range check, so the early exit leaves nothing to
        ' dispose.
        Dim pen As New Pen(System.Drawing.Color.Black, 1)
        Dim font As New Font("MS UI GOTHIC", 9)
        Dim brush As New SolidBrush(Color.Black)
    
        Dim strheight As Integer = font.Height
        Dim strheight2 As Integer = strheight \ 2

        ' The axes overshoot the plot area by a third of the margin (80\3=26 pixels in the
        ' example), and the axis letters are placed beyond those ends.
        num \= 3
        g.DrawLine(pen, xu, num1 - num, xu, yst + num)
        g.DrawLine(pen, xst - num, yu, xfn + num, yu)
        g.DrawString("M", font, brush, CSng(xfn + num + strheight2), CSng(yu - strheight2))
        g.DrawString("N", font, brush, CSng(xu - strheight2), CSng(num1 - num - strheight2 - strheight))

        pen.Color = Color.Red
        g.DrawLine(pen, drawpnts(0, 0), drawpnts(0, 1), drawpnts(1, 0), drawpnts(1, 1))
        g.DrawLine(pen, drawpnts(1, 0), drawpnts(1, 1), drawpnts(2, 0), drawpnts(2, 1))
        g.DrawLine(pen, drawpnts(2, 0), drawpnts(2, 1), drawpnts(3, 0), drawpnts(3, 1))
        g.DrawLine(pen, drawpnts(3, 0), drawpnts(3, 1), drawpnts(4, 0), drawpnts(4, 1))
        brush.Color = pen.Color
        ' Each curve is labelled with the horizontal value of its middle point, drawn beside that
        ' point. The red and blue curves also get the vertical values of their first and last
        ' points, drawn in gray to the left. The offset of half a font height per character plus
        ' one estimates the text width.
        mnstr = Format(points(2, 1), "######0")
        g.DrawString(mnstr, font, brush, CSng(drawpnts(2, 0) + 4), CSng(drawpnts(2, 1) - strheight2))

        brush.Color = Color.Gray
        mnstr = Format(points(0, 0), "######0")
        nc = drawpnts(0, 0) - strheight2 * (mnstr.Length + 1)
        g.DrawString(mnstr, font, brush, CSng(nc), CSng(drawpnts(0, 1) - strheight2))

        mnstr = Format(points(4, 0), "######0")
        nc = drawpnts(4, 0) - strheight2 * (mnstr.Length + 1)
        g.DrawString(mnstr, font, brush, CSng(nc), CSng(drawpnts(4, 1) - strheight2))


        For i = 0 To 4
            drawpnts(i, 0) = CInt(xu + Int(sx * stpnts(i, 1)))
            drawpnts(i, 1) = CInt(yu - Int(sy * stpnts(i, 0)))
        Next i

        pen.Color = Color.Blue

        g.DrawLine(pen, drawpnts(0, 0), drawpnts(0, 1), drawpnts(1, 0), drawpnts(1, 1))
        g.DrawLine(pen, drawpnts(1, 0), drawpnts(1, 1), drawpnts(2, 0), drawpnts(2, 1))
        g.DrawLine(pen, drawpnts(2, 0), drawpnts(2, 1), drawpnts(3, 0), drawpnts(3, 1))
        g.DrawLine(pen, drawpnts(3, 0), drawpnts(3, 1), drawpnts(4, 0), drawpnts(4, 1))
        brush.Color = pen.Color
        mnstr = Format(stpnts(2, 1), "######0")
        g.DrawString(mnstr, font, brush, CSng(drawpnts(2, 0) + 4), CSng(drawpnts(2, 1) - strheight2))

        brush.Color = Color.Gray
        mnstr = Format(stpnts(0, 0), "######0")
        nc = drawpnts(0, 0) - strheight2 * (mnstr.Length + 1)
        g.DrawString(mnstr, font, brush, CSng(nc), CSng(drawpnts(0, 1) - strheight2))

        mnstr = Format(stpnts(4, 0), "######0")
        nc = drawpnts(4, 0) - strheight2 * (mnstr.Length + 1)
        g.DrawString(mnstr, font, brush, CSng(nc), CSng(drawpnts(4, 1) - strheight2))

        For i = 0 To 4
            drawpnts(i, 0) = CInt(xu + Int(sx * fnlpnts(i, 1)))
            drawpnts(i, 1) = CInt(yu - Int(sy * fnlpnts(i, 0)))
        Next i

        pen.Color = Color.YellowGreen

        g.DrawLine(pen, drawpnts(0, 0), drawpnts(0, 1), drawpnts(1, 0), drawpnts(1, 1))
        g.DrawLine(pen, drawpnts(1, 0), drawpnts(1, 1), drawpnts(2, 0), drawpnts(2, 1))
        g.DrawLine(pen, drawpnts(2, 0), drawpnts(2, 1), drawpnts(3, 0), drawpnts(3, 1))
        g.DrawLine(pen, drawpnts(3, 0), drawpnts(3, 1), drawpnts(4, 0), drawpnts(4, 1))
        brush.Color = pen.Color
        mnstr = Format(fnlpnts(2, 1), "######0")
        ' This label sits 4 pixels below the point instead of being centred on it vertically like
        ' the red and blue labels.
        g.DrawString(mnstr, font, brush, CSng(drawpnts(2, 0) + 4), CSng(drawpnts(2, 1) + 4))

        pen.Color = Color.CornflowerBlue
        ' The crosses have arms of a quarter font height. Their two points come from mn_stress for
        ' the same kp and are mapped exactly like the curve points.
        num = strheight2 \ 2
        For i = 0 To 1
            nc = CInt(xu + Int(sx * ColS.mn_stress(kp, i, 1)))
            mc = CInt(yu - Int(sy * ColS.mn_stress(kp, i, 0)))
            g.DrawLine(pen, nc - num, mc, nc + num, mc)
            g.DrawLine(pen, nc, mc - num, nc, mc + num)
        Next i

        ' The legend row is laid out in units of half a font height. Each entry is a 4-unit sample
        ' line with its caption one unit later, and the entries start at 0, 14 and 26 units. Its
        ' colours must match those used above for each curve.
        nc = 8
        mc = 4 + strheight2
        pen.Color = Color.Red
        brush.Color = pen.Color
        g.DrawLine(pen, nc, mc, nc + 4 * strheight2, mc)
        g.DrawString("終局時", font, brush, CSng(nc + 5 * strheight2), CSng(mc - strheight2))

        pen.Color = Color.Blue
        brush.Color = pen.Color
        g.DrawLine(pen, nc + 14 * strheight2, mc, nc + 18 * strheight2, mc)
        g.DrawString("短期", font, brush, CSng(nc + 19 * strheight2), CSng(mc - strheight2))


        pen.Color = Color.YellowGreen
        brush.Color = pen.Color
        g.DrawLine(pen, nc + 26 * strheight2, mc, nc + 30 * strheight2, mc)
        g.DrawString("柱の終局耐力", font, brush, CSng(nc + 31 * strheight2), CSng(mc - strheight2))


        pen.Color = Color.CornflowerBlue
        brush.Color = pen.Color

        ' The marker legend goes at the bottom-left corner, one font height plus 4 pixels above
        ' the bottom edge.
        mc = picGraph.Height - strheight - 4
        g.DrawLine(pen, nc - num, mc, nc + num, mc)
        g.DrawLine(pen, nc, mc - num, nc, mc + num)
        g.DrawString("短期応力", font, brush, CSng(nc + 2 * strheight2), CSng(mc - strheight2))
        pen.Dispose()
        font.Dispose()
        brush.Dispose()

    End Sub

    Private Sub picGraph_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint
        mn_draw(e.Graphics)
    End Sub

    Private Sub LinkCopy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked
        ' Renders into an off-screen bitmap of the picture box size through the same mn_draw, so
        ' the clipboard image matches the screen. Passing True to SetDataObject keeps the data on
        ' the clipboard after the application exits.
        Dim bmp As New Bitmap(picGraph.Width, picGraph.Height)
        Dim CB As DataObject
        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.White)
        mn_draw(g)
        g.Dispose()

        CB = New DataObject
        CB.SetData(bmp)
        Clipboard.SetDataObject(CB, True)

    End Sub

    Private Sub LinkDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDraw.LinkClicked
        ' Refresh invalidates the picture box and repaints it at once, which raises Paint and so
        ' runs mn_draw.
        picGraph.Refresh()  'Paintメソッドを呼ぶ必要があるのではいか(Orz)
    End Sub

    ''' <summary>
    ''' Repainting makes mn_draw read RadDirY again and switch kp.
    ''' </summary>
    Private Sub RadDirX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadDirX.CheckedChanged
        picGraph.Refresh()
    End Sub

    Private Sub RadDirY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadDirY.CheckedChanged
        picGraph.Refresh()
    End Sub
End Class
