Public Class Form1
    ''' <summary>
    ''' calidata is True while the two corner clicks are being collected, and getdata is True once
    ''' calibration is done, so later clicks read values instead.
    ''' </summary>
    Dim calidata As Boolean = False, getdata As Boolean = False
    ''' <summary>
    ''' Only indices 1 to 4 are used; after calibration xc(1) and xc(3) hold the first corner's x,
    ''' xc(2) and xc(4) the second's, yc(1) and yc(2) the first corner's y, and yc(3) and yc(4) the
    ''' second's.
    ''' </summary>
    Dim X, Y, xc(4), yc(4) As Integer
    Dim zx, zy, zx1, zx2, zy1, zy2 As Object
    Dim counts As Integer = 1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any error while reading the clipboard jumps to L0 and shows the message box.
        On Error GoTo L0
        If IsNothing(My.Computer.Clipboard.GetImage) <> True Then
            PictureBox1.Image = My.Computer.Clipboard.GetImage()
            TextBox1.AppendText(vbCrLf & vbCrLf & "新图片-'名称'")
            Button2.Enabled = True
            ' A new image clears both modes, so a calibration from the previous picture is never
            ' applied to it.
            calidata = False
            getdata = False
        End If
        Exit Sub
L0:     MsgBox("请先复制好图片至剪贴板")
    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        If calidata = True Then
            ' counts says which corner comes next and is reset to 1 after the second corner.
            If counts = 1 Then
                If IsNothing(X) <> True Then
                    xc(1) = X
                    yc(1) = Y
                    yc(2) = Y
                    xc(3) = X
                    counts += 1
                    TextBox1.AppendText(vbCrLf & "完成第一点（" & X & "," & Y & ")")
                End If
            ElseIf counts = 2 Then
                If IsNothing(X) <> True Then
                    xc(4) = X
                    yc(4) = Y
                    xc(2) = X
                    yc(3) = Y
                    TextBox1.AppendText(vbCrLf & "完成第二点（" & X & "," & Y & ")")
                Else
                    Exit Sub
                End If
                PictureBox1.Cursor = Cursors.Arrow
                counts = 1
                calidata = False
                Button1.Enabled = True
                Button2.Enabled = True
                ' zx and zy are the axis spans: TextBox3 minus TextBox2 for x, and TextBox5 minus
                ' TextBox4 for y.
                zx = Val(TextBox3.Text) - Val(TextBox2.Text)
                zy = Val(TextBox5.Text) - Val(TextBox4.Text)
                TextBox1.AppendText(vbCrLf & "校准完成:" & vbTab & "横坐标" & vbTab & "Y值")
                getdata = True
            End If
        ElseIf getdata = True Then
            zx = Val(TextBox3.Text) - Val(TextBox2.Text)
            zy = Val(TextBox5.Text) - Val(TextBox4.Text)
            ' Example: corners (100,50) and (300,250), x range 0 to 10, y range 0 to 20. A click
            ' at (200,150) gives x = Int(100/200*10*100)/100 = 5 and y = Int(-100/-200*20*100)/100
            ' = 10. Int(...*100)/100 truncates to two decimals, and y is measured from the second
            ' corner upward.
            TextBox1.AppendText(vbCrLf & "获取数据为:" & vbTab & Int((X - xc(3)) / (xc(4) - xc(1)) * Val(zx) * 100) / 100 + Val(TextBox2.Text) & vbTab & Int((Y - yc(3)) / (yc(1) - yc(3)) * Val(zy) * 100) / 100 + Val(TextBox4.Text))
        End If


    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' Click events carry no coordinates, so clicks use the last position stored here.
        X = e.X
        Y = e.Y
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Resetting the title removes any suffix added by Form1_SizeChanged.
        Me.Text = "SDA-ObvaLor"
        calidata = True
        PictureBox1.Cursor = Cursors.Cross
        TextBox1.AppendText(vbCrLf & "对角校正，先左上角再右下角。")
        ' Both buttons stay disabled until the second corner click enables them again.
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub


    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick
        ' ", " is turned into a tab so the copied values are tab-separated.
        Beep()
        ' Data labels and earlier copy notices are dropped so they don't reach the clipboard.
        My.Computer.Clipboard.SetText(Replace(Replace(Replace(Replace(TextBox1.Text, "获取数据为:", ""), ").", ""), ", ", vbTab), "数据复制至剪贴板完成！", ""))
        TextBox1.AppendText(vbCrLf & "数据复制至剪贴板完成！")

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Keeps the newest appended line in view.
        Me.TextBox1.ScrollToCaret()
    End Sub

    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles MyBase.Click

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TextBox1.Text = ""
    End Sub

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Calibration is stored as pixel positions, so a resize clears both modes and requires a
        ' new calibration. This happens only when getdata is set, so a resize during corner
        ' collection leaves calidata unchanged.
        If getdata = True Then
            getdata = False
            calidata = False
            Me.Text &= "-窗口已改变，需重新校正"
        End If

    End Sub

    Private Sub 文件ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文件ToolStripMenuItem.Click

    End Sub

    Private Sub 退出ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 退出ToolStripMenuItem.Click
        End
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 关于ToolStripMenuItem.Click
        MsgBox("最新版本以及更过支持请访问http://www.obvalor.example")
    End Sub
End Class
