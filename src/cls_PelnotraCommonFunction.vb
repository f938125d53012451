Option Explicit On

''' <summary>
''' 画面で共通に使用する処理です。
''' </summary>
Friend Class cls_PelnotraCommonFunction

    ''' <summary>
    ''' ラベルの表示領域を、ラベル自身の大きさの角丸四角形にします。
    ''' </summary>
    ''' <param name="lbl">形を変えるラベルです。</param>
    Public Sub SetRegionToLabel(ByVal lbl As Label)

        ' 角の円の直径は、ラベルの高さを超えない
        Dim intDiameter As Integer = Math.Min(20, lbl.Height)

        ' The arcs go clockwise from the top-left corner, and GraphicsPath joins each arc to the
        ' next with a straight line, which draws the four edges; for a 100×16 label the diameter
        ' is 16, so each end becomes a full half circle.
        Using path As New Drawing2D.GraphicsPath
            path.AddArc(0, 0, intDiameter, intDiameter, 180, 90)
            path.AddArc(lbl.Width - intDiameter, 0, intDiameter, intDiameter, 270, 90)
            path.AddArc(lbl.Width - intDiameter, lbl.Height - intDiameter, intDiameter, intDiameter, 0, 90)
            path.AddArc(0, lbl.Height - intDiameter, intDiameter, intDiameter, 90, 90)
            path.CloseFigure()

            lbl.Region = New Region(path)
        End Using

    End Sub

End Class
