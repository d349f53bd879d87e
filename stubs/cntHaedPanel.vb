' Stand-in for the maker's header panel control.
' Called members only; written from the callers in src.
Namespace cntHaedPanel

    ''' <summary>
    ''' Header of the screen. mcntHP_NAME holds the texts: 0 title, 1 system name, 2 version,
    ''' 3/4 store caption/number, 5/6 terminal caption/number, 7/8 staff caption/code, 9 staff name.
    ''' The date of today is shown beside them.
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        Private Const C_項目数 As Integer = 9

        Public mcntHP_NAME(C_項目数) As String

        Private ReadOnly mlblName(C_項目数) As Label
        Private ReadOnly mlbl日付 As New Label

        Public Sub New()
            TabStop = False
            BackColor = Color.FromArgb(0, 0, 128)

            For intI As Integer = 0 To C_項目数
                mlblName(intI) = New Label
                mlblName(intI).AutoSize = False
                mlblName(intI).BackColor = Color.Transparent
                mlblName(intI).ForeColor = Color.White
                mlblName(intI).TextAlign = ContentAlignment.MiddleLeft
                mlblName(intI).Font = New Font(mlblName(intI).Font.FontFamily, 11.0!)
                Controls.Add(mlblName(intI))
            Next
            mlbl日付.BackColor = Color.Transparent
            mlbl日付.ForeColor = Color.White
            mlbl日付.TextAlign = ContentAlignment.MiddleRight
            mlbl日付.Font = New Font(mlbl日付.Font.FontFamily, 11.0!)
            Controls.Add(mlbl日付)

            ' Row 1: title, system name, version.
            mlblName(0).Font = New Font(Font.FontFamily, 18.0!, FontStyle.Bold)
            mlblName(0).SetBounds(12, 8, 420, 40)
            mlblName(1).SetBounds(440, 14, 200, 30)
            mlblName(2).SetBounds(640, 14, 160, 30)
            mlbl日付.SetBounds(800, 14, 200, 30)
            ' Row 2: store, terminal, staff. The form puts its mode label over the left end of this row.
            mlblName(3).SetBounds(250, 56, 80, 30)
            mlblName(4).SetBounds(330, 56, 70, 30)
            mlblName(5).SetBounds(410, 56, 80, 30)
            mlblName(6).SetBounds(490, 56, 60, 30)
            mlblName(7).SetBounds(560, 56, 70, 30)
            mlblName(8).SetBounds(630, 56, 70, 30)
            mlblName(9).SetBounds(700, 56, 300, 30)
            For Each intI As Integer In New Integer() {3, 5, 7}
                mlblName(intI).TextAlign = ContentAlignment.MiddleRight
            Next

            mcntHP_Init()
        End Sub

        ''' <summary>Clears all texts.</summary>
        Public Sub mcntHP_Init()
            For intI As Integer = 0 To C_項目数
                mcntHP_NAME(intI) = ""
            Next
            mcntHP_Disp()
        End Sub

        ''' <summary>Shows the texts of mcntHP_NAME.</summary>
        Public Sub mcntHP_Disp()
            For intI As Integer = 0 To C_項目数
                mlblName(intI).Text = mcntHP_NAME(intI)
            Next
            mlbl日付.Text = Format(Today, "yyyy/MM/dd")
        End Sub

        ''' <summary>The form changes mcntHP_NAME and calls only Refresh, so the texts are shown again here.</summary>
        Public Overrides Sub Refresh()
            mcntHP_Disp()
            MyBase.Refresh()
        End Sub

    End Class

End Namespace
