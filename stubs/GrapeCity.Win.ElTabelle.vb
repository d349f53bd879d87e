' Stand-in for the vendor grid control ElTabelle MultiRowSheet, on the WinForms DataGridView.
' Called members only; written from the callers in src.
Imports System.ComponentModel
Imports System.Globalization

Namespace GrapeCity.Win.ElTabelle

    ''' <summary>
    ''' The set-item sheet. Cells are addressed by row and key, mrs(row, "key"). The cell keys and
    ''' columns come from Data (the template in the form's resx). KeyDown is raised for Enter, Tab,
    ''' Home, and Space on a check cell, after the edited value is committed; the sheet itself does
    ''' not move on those keys, the form moves ActiveCellKey (OnKeyDown with such a key does the
    ''' same). A click on a check cell flips it, then MouseClick is raised.
    ''' </summary>
    Public Class MultiRowSheet
        Inherits DataGridView

        Public Shadows Event KeyDown As KeyEventHandler
        Public Shadows Event MouseClick As MouseEventHandler

        Private mobjData As TemplateData
        Private mintActiveMRow As Integer
        Private mstrActiveKey As String = ""
        Private mblnRebinding As Boolean
        Private mblnHighlightEditText As Boolean
        Private mcolSingleBorderColor As Color
        Private mobjRowHeaders As New MRowHeaders(Me)
        Private mobjRowFooters As New MRowFooters

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            RowHeadersVisible = False
            BackgroundColor = SystemColors.Window
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        End Sub

        ''' <summary>The template: one column per cell key, in order.</summary>
        Public Property Data() As TemplateData
            Get
                Return mobjData
            End Get
            Set(ByVal value As TemplateData)
                mobjData = value
                Rows.Clear()
                Columns.Clear()
                If value Is Nothing Then Exit Property
                For Each udtCell As TemplateData.CellDef In value.mudtCells
                    Dim col As DataGridViewColumn
                    If udtCell.mstrKind = "Check" Then
                        ' Read-only so the grid never flips it by itself; clicks are handled below
                        ' and Space by the form.
                        col = New DataGridViewCheckBoxColumn()
                        col.ReadOnly = True
                    Else
                        col = New DataGridViewTextBoxColumn()
                        col.ReadOnly = (udtCell.mstrKind = "Label")
                    End If
                    col.Name = udtCell.mstrKey
                    col.Tag = udtCell.mstrKind
                    col.HeaderText = udtCell.mstrKey
                    col.Width = udtCell.mintWidth
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                    If udtCell.mstrKind = "Number" Then
                        col.ValueType = GetType(Decimal)
                        col.DefaultCellStyle.Format = udtCell.mstrFormat
                        col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    Columns.Add(col)
                Next
            End Set
        End Property

        ''' <summary>Number of rows. Setting it adds empty rows at the end or removes rows from the end.</summary>
        Public Property MaxMRows() As Integer
            Get
                Return Rows.Count
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then value = 0
                Do While Rows.Count > value
                    Rows.RemoveAt(Rows.Count - 1)
                Loop
                If value > Rows.Count Then
                    Rows.Add(value - Rows.Count)
                End If
                If mintActiveMRow >= value Then mintActiveMRow = Math.Max(0, value - 1)
            End Set
        End Property

        ''' <summary>The cell at row intRow (0-based) with key strKey.</summary>
        Default Public Shadows ReadOnly Property Item(ByVal intRow As Integer, ByVal strKey As String) As Cell
            Get
                Return New Cell(Me, intRow, strKey)
            End Get
        End Property

        ''' <summary>0-based row of the active cell.</summary>
        Public Property ActiveMRowIndex() As Integer
            Get
                Return mintActiveMRow
            End Get
            Set(ByVal value As Integer)
                mintActiveMRow = value
                subMoveActive()
            End Set
        End Property

        ''' <summary>Key of the active cell.</summary>
        Public Property ActiveCellKey() As String
            Get
                Return mstrActiveKey
            End Get
            Set(ByVal value As String)
                mstrActiveKey = value
                subMoveActive()
            End Set
        End Property

        Public ReadOnly Property ActiveCell() As Cell
            Get
                Return New Cell(Me, mintActiveMRow, mstrActiveKey)
            End Get
        End Property

        Public Property HighlightEditText() As Boolean
            Get
                Return mblnHighlightEditText
            End Get
            Set(ByVal value As Boolean)
                mblnHighlightEditText = value
            End Set
        End Property

        ''' <summary>Kept only; DataGridView.GridColor refuses a transparent colour like the designer's.</summary>
        Public Property SingleBorderColor() As Color
            Get
                Return mcolSingleBorderColor
            End Get
            Set(ByVal value As Color)
                mcolSingleBorderColor = value
            End Set
        End Property

        Public ReadOnly Property RowHeaders() As MRowHeaders
            Get
                Return mobjRowHeaders
            End Get
        End Property

        Public ReadOnly Property RowFooters() As MRowFooters
            Get
                Return mobjRowFooters
            End Get
        End Property

        ''' <summary>Moves the grid's current cell to ActiveMRowIndex / ActiveCellKey when both exist.</summary>
        Private Sub subMoveActive()
            If mintActiveMRow < 0 OrElse mintActiveMRow >= Rows.Count Then Exit Sub
            If Not Columns.Contains(mstrActiveKey) Then Exit Sub
            Dim objCell As DataGridViewCell = Rows(mintActiveMRow).Cells(mstrActiveKey)
            If CurrentCell Is objCell Then Exit Sub
            Try
                CurrentCell = objCell
            Catch ex As InvalidOperationException
                ' The grid refused to move (value not committed); the keys above still hold.
            End Try
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If CurrentCell IsNot Nothing AndAlso Not mblnRebinding Then
                mintActiveMRow = CurrentCell.RowIndex
                mstrActiveKey = Columns(CurrentCell.ColumnIndex).Name
            End If
        End Sub

        ''' <summary>Kind of the cell key in the template: Label, Text, Number or Check.</summary>
        Friend Function fncKind(ByVal strKey As String) As String
            If Not Columns.Contains(strKey) Then Return ""
            Return CStr(Columns(strKey).Tag)
        End Function

        ' Mono's grid puts its current cell back on the first cell when its handle is made (the
        ' sheet is first shown) or its binding context changes; the active cell is kept through that.
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            mblnRebinding = True
            MyBase.OnHandleCreated(e)
            mblnRebinding = False
            subMoveActive()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            mblnRebinding = True
            MyBase.OnBindingContextChanged(e)
            mblnRebinding = False
            subMoveActive()
        End Sub

        Private Function fncIsCheck(ByVal strKey As String) As Boolean
            Return fncKind(strKey) = "Check"
        End Function

        ''' <summary>Enter, Tab, Home, and Space on a check cell are the sheet's keys (see the class).</summary>
        Private Function fncIsSheetKey(ByVal keyData As Keys) As Boolean
            Dim keyCode As Keys = keyData And Keys.KeyCode
            If (keyData And Keys.Alt) <> 0 OrElse CurrentCell Is Nothing Then Return False
            Return keyCode = Keys.Enter OrElse keyCode = Keys.Tab OrElse keyCode = Keys.Home OrElse _
                   (keyCode = Keys.Space AndAlso fncIsCheck(mstrActiveKey))
        End Function

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If fncIsSheetKey(keyData) Then
                OnKeyDown(New KeyEventArgs(keyData))
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If fncIsSheetKey(e.KeyData) Then
                ' Commit what was typed; an entry the cell cannot take is dropped.
                If IsCurrentCellInEditMode AndAlso Not EndEdit() Then
                    CancelEdit()
                    EndEdit()
                End If
                RaiseEvent KeyDown(Me, e)
            Else
                MyBase.OnKeyDown(e)
            End If
        End Sub

        ''' <summary>
        ''' The sheet's keys reach the cell being edited only when no message loop pre-processes them
        ''' (ProcessCmdKey is skipped, as under Application.DoEvents on Mono); they are handled here then.
        ''' </summary>
        Private Sub subEditingControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If fncIsSheetKey(e.KeyData) Then
                e.Handled = True
                e.SuppressKeyPress = True
                OnKeyDown(New KeyEventArgs(e.KeyData))
            End If
        End Sub

        Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            If e.Button = MouseButtons.Left AndAlso Enabled AndAlso fncIsCheck(Columns(e.ColumnIndex).Name) Then
                Dim objCell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
                objCell.Value = Not (TypeOf objCell.Value Is Boolean AndAlso CBool(objCell.Value))
            End If
            Dim rect As Rectangle = GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            RaiseEvent MouseClick(Me, New MouseEventArgs(e.Button, e.Clicks, rect.X + e.X, rect.Y + e.Y, e.Delta))
        End Sub

        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            ' What was typed into a number cell becomes a Decimal, or Nothing when blank or not a number.
            Dim objCell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            If fncKind(Columns(e.ColumnIndex).Name) = "Number" AndAlso Not TypeOf objCell.Value Is Decimal Then
                Item(e.RowIndex, Columns(e.ColumnIndex).Name).Value = objCell.Value
            End If
            MyBase.OnCellEndEdit(e)
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            ' No dialog: a value the cell cannot parse is refused and the edit is rolled back.
            e.ThrowException = False
            e.Cancel = True
        End Sub

        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            RemoveHandler e.Control.KeyDown, AddressOf subEditingControl_KeyDown
            AddHandler e.Control.KeyDown, AddressOf subEditingControl_KeyDown
            If mblnHighlightEditText AndAlso TypeOf e.Control Is TextBox Then
                CType(e.Control, TextBox).SelectAll()
            End If
        End Sub
    End Class

    ''' <summary>
    ''' One cell of the sheet. Number cells hold a Decimal (Nothing when blank); check cells show
    ''' Text "Checked" / "Unchecked".
    ''' </summary>
    Public Class Cell
        Private mobjSheet As MultiRowSheet
        Private mintRow As Integer
        Private mstrKey As String

        Friend Sub New(ByVal objSheet As MultiRowSheet, ByVal intRow As Integer, ByVal strKey As String)
            mobjSheet = objSheet
            mintRow = intRow
            mstrKey = strKey
        End Sub

        Private ReadOnly Property GridCell() As DataGridViewCell
            Get
                Return mobjSheet.Rows(mintRow).Cells(mstrKey)
            End Get
        End Property

        Public Property Value() As Object
            Get
                Return GridCell.Value
            End Get
            Set(ByVal value As Object)
                Dim objCell As DataGridViewCell = GridCell
                Dim strKind As String = mobjSheet.fncKind(mstrKey)
                If strKind = "Number" Then
                    If value IsNot Nothing AndAlso IsNumeric(value) Then
                        objCell.Value = CDec(value)
                    Else
                        objCell.Value = Nothing
                    End If
                ElseIf strKind = "Check" Then
                    objCell.Value = CStr(value) = "Checked" OrElse (TypeOf value Is Boolean AndAlso CBool(value))
                Else
                    objCell.Value = value
                End If
            End Set
        End Property

        Public Property Text() As String
            Get
                Dim objCell As DataGridViewCell = GridCell
                Dim objValue As Object = objCell.Value
                If mobjSheet.fncKind(mstrKey) = "Check" Then
                    If TypeOf objValue Is Boolean AndAlso CBool(objValue) Then Return "Checked"
                    Return "Unchecked"
                End If
                If objValue Is Nothing OrElse IsDBNull(objValue) Then Return ""
                Dim strFormat As String = mobjSheet.Columns(mstrKey).DefaultCellStyle.Format
                If TypeOf objValue Is Decimal AndAlso strFormat <> "" Then
                    Return CDec(objValue).ToString(strFormat)
                End If
                Return CStr(objValue)
            End Get
            Set(ByVal value As String)
                Me.Value = value
            End Set
        End Property
    End Class

    ''' <summary>Header bands above the rows: any shows the column captions.</summary>
    Public Class MRowHeaders
        Private mobjSheet As MultiRowSheet
        Private mintMaxMHeaders As Integer = 1

        Friend Sub New(ByVal objSheet As MultiRowSheet)
            mobjSheet = objSheet
        End Sub

        Public Property MaxMHeaders() As Integer
            Get
                Return mintMaxMHeaders
            End Get
            Set(ByVal value As Integer)
                mintMaxMHeaders = value
                mobjSheet.ColumnHeadersVisible = (value > 0)
            End Set
        End Property
    End Class

    ''' <summary>Footer bands below the rows (kept only; the form puts its totals in text boxes).</summary>
    Public Class MRowFooters
        Private mintMaxMFooters As Integer

        Public Property MaxMFooters() As Integer
            Get
                Return mintMaxMFooters
            End Get
            Set(ByVal value As Integer)
                mintMaxMFooters = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The sheet template: the cells of a row in order. Its string form, as held in the resx, is
    ''' "key:width:kind[:format]" entries joined by ";", kind Label (read-only text), Text, Number
    ''' or Check, e.g. "行:40:Label;数量:80:Number:#,##0.###;削除:50:Check".
    ''' </summary>
    <TypeConverter(GetType(TemplateDataConverter))> _
    Public Class TemplateData
        Friend Structure CellDef
            Dim mstrKey As String
            Dim mintWidth As Integer
            Dim mstrKind As String
            Dim mstrFormat As String
        End Structure

        Friend mudtCells As New List(Of CellDef)

        Public Sub New(ByVal strLayout As String)
            For Each strEntry As String In strLayout.Split(";"c)
                If strEntry.Trim = "" Then Continue For
                Dim strParts() As String = strEntry.Trim.Split(New Char() {":"c}, 4)
                Dim udtCell As New CellDef
                udtCell.mstrKey = strParts(0)
                udtCell.mintWidth = If(strParts.Length > 1, CInt(strParts(1)), 100)
                udtCell.mstrKind = If(strParts.Length > 2, strParts(2), "Text")
                udtCell.mstrFormat = If(strParts.Length > 3, strParts(3), "")
                mudtCells.Add(udtCell)
            Next
        End Sub
    End Class

    ''' <summary>Reads a TemplateData from its string form (the resx entry).</summary>
    Public Class TemplateDataConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
            If TypeOf value Is String Then Return New TemplateData(CStr(value))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class

End Namespace
