''' <summary>
''' Windows form whose shown code only closes the window when its exit button is clicked.
''' </summary>
Public Class Form3

    '   *********************************************************
    '   　モジュールの機能を表す文字列	：Form3.vb
    '   *********************************************************
    '	本モジュールの機能説明：
    '   　検索でヒットした用語を一覧で表示
    '   　（程度を問うものではなく、ただ単に取り込んだ用語を
    '   　一覧で表示するのみ）
    '   *********************************************************
    '   　戻り値	 ：なし
    '   *********************************************************

    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        ' Closing raises FormClosing and FormClosed, so any handler for those still runs and may
        ' cancel the close.
        Me.Close()
    End Sub
End Class
