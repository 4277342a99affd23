' Stand-in for the Syncfusion Windows Forms library (a paid library not available here), written
' from the program's own use of it: the GridGroupingControl family, built on a DataGridView.
' The grid binds its DataTable through a BindingSource with a BindingContext of its own, so its
' columns, records and current record work before (or without) the form being shown. Column
' settings live in descriptors made from the DataTable's columns and are applied to the
' DataGridView's columns whenever they exist. Appearance members only store.
Imports System.ComponentModel
Imports System.Collections.Specialized
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping

Namespace Syncfusion.Grouping

    <Flags>
    Public Enum EngineOptimizations
        None = 0
        DisableCounters = 1
    End Enum

    ''' <summary>A grid record: one DataRow. It keeps working after its grid is gone.</summary>
    Public Class Record
        Private ReadOnly row As DataRow
        Friend Owner As GridGroupingControl

        Public Sub New(row As DataRow)
            Me.row = row
        End Sub

        Default Public Property Item(columnName As String) As Object
            Get
                Return GetValue(columnName)
            End Get
            Set(value As Object)
                SetValue(columnName, value)
            End Set
        End Property

        Public Function GetValue(columnName As String) As Object
            Return row(columnName)
        End Function

        Public Sub SetValue(columnName As String, value As Object)
            row(columnName) = If(value, DBNull.Value)
            If Owner IsNot Nothing AndAlso Not Owner.IsDisposed Then Owner.TableControl.Invalidate()
        End Sub

        Friend ReadOnly Property DataRow As DataRow
            Get
                Return row
            End Get
        End Property
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Grid

    Public Enum GridHorizontalAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum GridVerticalAlignment
        Top = 0
        Middle = 1
        Bottom = 2
    End Enum

    <Flags>
    Public Enum GridSelectionFlags
        None = 0
        Row = 1
        AlphaBlend = 2048
    End Enum

    Public Enum GridShowCurrentCellBorder
        FlickeringVisualStudioBehavior = 0
        SolidAndPersistent = 1
        VisibleAlways = 2
        Office2016 = 3
        GrayWhenLostFocus = 4
        VisualStyle = 5
    End Enum

    Public Enum GridCellActivateAction
        None = 0
    End Enum

    Public Enum GridDropDownStyle
        Exclusive = 0
        AutoComplete = 2
    End Enum

    Public Class GridCellTypeName
        Public Const ComboBox As String = "ComboBox"
    End Class

    ''' <summary>A cell style. Its owner (a column descriptor) re-applies it when it changes.</summary>
    Public Class GridStyleInfo
        Friend Owner As GridColumnDescriptor
        Private _format, _cellType, _displayMember, _valueMember As String
        Private _h As GridHorizontalAlignment
        Private _v As GridVerticalAlignment = GridVerticalAlignment.Middle
        Private _dataSource As Object
        Private _choiceList As StringCollection

        Public Property DropDownStyle As GridDropDownStyle

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Apply()
        End Sub

        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value : Changed()
            End Set
        End Property

        Public Property HorizontalAlignment As GridHorizontalAlignment
            Get
                Return _h
            End Get
            Set(value As GridHorizontalAlignment)
                _h = value : Changed()
            End Set
        End Property

        Public Property VerticalAlignment As GridVerticalAlignment
            Get
                Return _v
            End Get
            Set(value As GridVerticalAlignment)
                _v = value : Changed()
            End Set
        End Property

        Public Property CellType As String
            Get
                Return _cellType
            End Get
            Set(value As String)
                _cellType = value : Changed()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : Changed()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value : Changed()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value : Changed()
            End Set
        End Property

        Public Property ChoiceList As StringCollection
            Get
                Return _choiceList
            End Get
            Set(value As StringCollection)
                _choiceList = value : Changed()
            End Set
        End Property
    End Class

    Public Class GridCellRendererBase
        Friend Sub New(value As Object)
            ControlValue = value
        End Sub
        Public ReadOnly Property ControlValue As Object
    End Class

    Public Class GridCurrentCell
        Friend Sub New(row As Integer, col As Integer, value As Object)
            RowIndex = row
            ColIndex = col
            Renderer = New GridCellRendererBase(value)
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColIndex As Integer
        Public ReadOnly Property Renderer As GridCellRendererBase
    End Class

    ''' <summary>The DataGridView under the grid; CurrentCell gives Syncfusion's view of the
    ''' current cell (DataGridView row and column indexes, and the cell's value).</summary>
    Public Class GridControlBase
        Inherits DataGridView

        Public Shadows ReadOnly Property CurrentCell As GridCurrentCell
            Get
                Dim c = MyBase.CurrentCell
                If c Is Nothing Then Return New GridCurrentCell(-1, -1, Nothing)
                ' Row indexes are the DataGridView's, so the first record's row is 0, while
                ' Syncfusion's row indexes also count the caption and column header rows.
                ' ControlValue is the cell's stored value, so during an edit it still holds the
                ' value from before the edit, not what is being typed, as Syncfusion's does.
                Return New GridCurrentCell(c.RowIndex, c.ColumnIndex, c.Value)
            End Get
        End Property
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Grid.Grouping

    Public Class GridTableCellStyleInfo
        Inherits GridStyleInfo
        Public ReadOnly Property TableCellIdentity As New GridTableCellStyleInfoIdentity
    End Class

    Public Class GridTableCellStyleInfoIdentity
        ''' <summary>The record field's column, or Nothing for other cells.</summary>
        Public Property Column As GridColumnDescriptor
    End Class

    Public Class GridColumnAppearance
        Public ReadOnly Property AnyRecordFieldCell As New GridTableCellStyleInfo
    End Class

    ''' <summary>One DataTable column's settings.</summary>
    Public Class GridColumnDescriptor
        Private ReadOnly grid As GridGroupingControl
        Private _width As Integer
        Private _readOnly As Boolean
        Private _visible As Boolean = True

        Friend Sub New(owner As GridGroupingControl, name As String)
            grid = owner
            Me.Name = name
            Appearance.AnyRecordFieldCell.Owner = Me
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Appearance As New GridColumnAppearance

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Apply()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : Apply()
            End Set
        End Property

        Friend Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Apply()
            End Set
        End Property

        ''' <summary>Puts these settings on the DataGridView column, if it exists yet.</summary>
        Friend Sub Apply()
            Dim dgv = grid.TableControl
            Dim col = grid.ColumnOf(Name)
            If col Is Nothing Then Return
            Dim s = Appearance.AnyRecordFieldCell
            If s.CellType = GridCellTypeName.ComboBox AndAlso (s.DataSource IsNot Nothing OrElse s.ChoiceList IsNot Nothing) Then
                Dim combo = TryCast(col, DataGridViewComboBoxColumn)
                ' Mono gives a combo column's list to its cell template only, not to the cells of the
                ' rows it has, so a column with another list is made anew.
                If combo Is Nothing OrElse combo.DataSource IsNot s.DataSource OrElse combo.DisplayMember <> s.DisplayMember OrElse combo.ValueMember <> s.ValueMember Then
                    combo = New DataGridViewComboBoxColumn With {.CellTemplate = New CelulaLista, .Name = col.Name, .HeaderText = col.HeaderText,
                        .DataPropertyName = col.DataPropertyName, .FlatStyle = FlatStyle.Flat, .DataSource = s.DataSource,
                        .DisplayMember = s.DisplayMember, .ValueMember = s.ValueMember}
                    If s.DataSource Is Nothing Then
                        For Each item As String In s.ChoiceList
                            combo.Items.Add(item)
                        Next
                    End If
                    Dim index = col.Index
                    dgv.Columns.RemoveAt(index)
                    dgv.Columns.Insert(index, combo)
                    col = combo
                End If
            End If
            col.Visible = _visible
            col.ReadOnly = _readOnly OrElse dgv.ReadOnly
            If _width > 0 Then col.Width = _width
            col.DefaultCellStyle.Format = s.Format
            ' DataGridViewContentAlignment is 1 (top left) shifted by 4 bits per row and 1 per column.
            col.DefaultCellStyle.Alignment = CType(CInt(2 ^ (4 * CInt(s.VerticalAlignment) + CInt(s.HorizontalAlignment))), DataGridViewContentAlignment)
        End Sub
    End Class

    Public Class GridColumnDescriptorCollection
        Implements IEnumerable(Of GridColumnDescriptor)

        Private ReadOnly list As New List(Of GridColumnDescriptor)

        Default Public ReadOnly Property Item(index As Integer) As GridColumnDescriptor
            Get
                Return list(index)
            End Get
        End Property

        ''' <summary>By column name, ignoring case.</summary>
        Default Public ReadOnly Property Item(name As String) As GridColumnDescriptor
            Get
                Return list.Find(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Friend Sub Reset(grid As GridGroupingControl, table As DataTable)
            list.Clear()
            If table Is Nothing Then Return
            For Each c As DataColumn In table.Columns
                list.Add(New GridColumnDescriptor(grid, c.ColumnName))
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of GridColumnDescriptor) Implements IEnumerable(Of GridColumnDescriptor).GetEnumerator
            Return list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class GridVisibleColumnDescriptorCollection
        Private ReadOnly columns As GridColumnDescriptorCollection

        Friend Sub New(columns As GridColumnDescriptorCollection)
            Me.columns = columns
        End Sub

        ''' <summary>Hides the column; it stays in the data and in Columns.</summary>
        Public Sub Remove(name As String)
            Dim c = columns(name)
            If c IsNot Nothing Then c.Visible = False
        End Sub
    End Class

    ''' <summary>
    ''' These options are stored only and never put on the DataGridView: selection colors, row
    ''' heights, AllowSelection and AllowSortColumns change nothing here, so the DataGridView keeps
    ''' its own selection and sorting, unlike Syncfusion, where they take effect.
    ''' </summary>
    Public Class GridTableOptionsStyleInfo
        Public Property AllowSelection As GridSelectionFlags
        Public Property SelectionBackColor As Color
        Public Property SelectionTextColor As Color
        Public Property AllowSortColumns As Boolean = True
        Public Property ListBoxSelectionMode As SelectionMode
        Public Property CaptionRowHeight As Integer
        Public Property ColumnHeaderRowHeight As Integer
        Public Property RecordRowHeight As Integer
    End Class

    Public Class GridTableDescriptor
        Private ReadOnly grid As GridGroupingControl
        Private _allowEdit As Boolean = True
        Private _allowNew As Boolean = True
        Private _allowRemove As Boolean = True

        Friend Sub New(owner As GridGroupingControl)
            grid = owner
            VisibleColumns = New GridVisibleColumnDescriptorCollection(Columns)
        End Sub

        Public ReadOnly Property Columns As New GridColumnDescriptorCollection
        Public ReadOnly Property VisibleColumns As GridVisibleColumnDescriptorCollection
        Public ReadOnly Property TableOptions As New GridTableOptionsStyleInfo

        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value : grid.ApplyAll()
            End Set
        End Property

        Public Property AllowNew As Boolean
            Get
                Return _allowNew
            End Get
            Set(value As Boolean)
                _allowNew = value : grid.ApplyAll()
            End Set
        End Property

        Public Property AllowRemove As Boolean
            Get
                Return _allowRemove
            End Get
            Set(value As Boolean)
                _allowRemove = value : grid.ApplyAll()
            End Set
        End Property
    End Class

    Public Class GridTableModel
        Private ReadOnly grid As GridGroupingControl
        Private _readOnly As Boolean

        Friend Sub New(owner As GridGroupingControl)
            grid = owner
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : grid.ApplyAll()
            End Set
        End Property
    End Class

    Public Class GridGroupOptionsStyleInfo
        Friend Owner As GridGroupingControl
        Private _showCaption As Boolean = True
        Private _captionText As String = "{TableName}: {RecordCount} Items"

        Public Property ShowSummaries As Boolean
        Public Property ShowAddNewRecordAfterDetails As Boolean
        Public Property ShowAddNewRecordBeforeDetails As Boolean

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                If Owner IsNot Nothing Then Owner.UpdateCaption()
            End Set
        End Property

        Public Property CaptionText As String
            Get
                Return _captionText
            End Get
            Set(value As String)
                _captionText = value
                If Owner IsNot Nothing Then Owner.UpdateCaption()
            End Set
        End Property
    End Class

    Public Class GridGroupDropArea
        Public Property Visible As Boolean
        Public Property DragColumnHeaderText As String
    End Class

    Public Class GridTable
        Private ReadOnly grid As GridGroupingControl

        Friend Sub New(owner As GridGroupingControl)
            grid = owner
        End Sub

        ''' <summary>
        ''' Stored only; record rows keep the DataGridView's height, unlike Syncfusion, which uses
        ''' this height.
        ''' </summary>
        Public Property DefaultRecordRowHeight As Integer

        ''' <summary>The record of the current row, or Nothing.</summary>
        Public Property CurrentRecord As Syncfusion.Grouping.Record
            Get
                Dim bs = grid.Binding
                If bs.Position < 0 OrElse bs.Position >= bs.Count Then Return Nothing
                Dim view = TryCast(bs.Current, DataRowView)
                If view Is Nothing Then Return Nothing
                ' Each read makes a new Record over the row, so two reads of the same row give
                ' different objects, unlike Syncfusion, whose records persist between reads.
                Return New Syncfusion.Grouping.Record(view.Row) With {.Owner = grid}
            End Get
            Set(value As Syncfusion.Grouping.Record)
                Dim bs = grid.Binding
                For i = 0 To bs.Count - 1
                    If value IsNot Nothing AndAlso DirectCast(bs(i), DataRowView).Row Is value.DataRow Then
                        bs.Position = i
                        Return
                    End If
                Next
            End Set
        End Property

        ''' <summary>The records in the order shown.</summary>
        Public ReadOnly Property Records As List(Of Syncfusion.Grouping.Record)
            Get
                Dim list As New List(Of Syncfusion.Grouping.Record)
                For Each item In grid.Binding
                    Dim view = TryCast(item, DataRowView)
                    ' These records are made anew on each read too, so a Record kept from an
                    ' earlier read is another object than the one read now for the same row.
                    If view IsNot Nothing AndAlso Not view.IsNew Then list.Add(New Syncfusion.Grouping.Record(view.Row) With {.Owner = grid})
                Next
                Return list
            End Get
        End Property
    End Class

    ''' <summary>The grid's DataGridView.</summary>
    Public Class GridTableControl
        Inherits GridControlBase

        Friend Owner As GridGroupingControl

        ''' <summary>The style of a cell (DataGridView indexes); its TableCellIdentity.Column is
        ''' the record field's column descriptor, or Nothing for other cells.</summary>
        Public Function GetTableViewStyleInfo(rowIndex As Integer, colIndex As Integer) As GridTableCellStyleInfo
            ' Only TableCellIdentity.Column is filled in; format, alignment and cell type keep
            ' their defaults whatever the column's settings, unlike Syncfusion, which returns the
            ' cell's full style.
            Dim style As New GridTableCellStyleInfo
            If rowIndex >= 0 AndAlso rowIndex < Rows.Count AndAlso colIndex >= 0 AndAlso colIndex < Columns.Count Then
                style.TableCellIdentity.Column = Owner.TableDescriptor.Columns(Columns(colIndex).DataPropertyName)
            End If
            Return style
        End Function
    End Class

    Public Class GridTableControlEventArgs
        Inherits EventArgs
        Public Sub New(tableControl As GridTableControl)
            Me.TableControl = tableControl
        End Sub
        Public ReadOnly Property TableControl As GridTableControl
    End Class

    Public Class GridTableControlCellClickEventArgs
        Inherits GridTableControlEventArgs
        Public Sub New(tableControl As GridTableControl, rowIndex As Integer, colIndex As Integer)
            MyBase.New(tableControl)
            Me.RowIndex = rowIndex
            Me.ColIndex = colIndex
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColIndex As Integer
    End Class

    ''' <summary>A cell that reads what is typed as a DataGridView's does: no text is no value,
    ''' numbers and dates as its format shows them. (Mono's keeps "" and reads only the culture's
    ''' plain forms, so a shown date or "1,000" can't be left.)</summary>
    Friend Class CelulaTexto
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Return Ler(Me, formattedValue, cellStyle, Function() MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
        End Function

        Public Overrides Sub DetachEditingControl()
            Devolve(DataGridView)
            MyBase.DetachEditingControl()
        End Sub

        ''' <summary>Mono takes the editing box out of the grid while it holds the focus, and the form
        ''' gives the focus to its next box (which the grid's taking it back then validates): the
        ''' grid takes the focus first.</summary>
        Friend Shared Sub Devolve(grid As DataGridView)
            If grid.EditingControl IsNot Nothing AndAlso grid.EditingControl.ContainsFocus Then grid.Focus()
        End Sub

        Friend Shared Function Ler(cell As DataGridViewCell, formattedValue As Object, cellStyle As DataGridViewCellStyle, base As Func(Of Object)) As Object
            ' A bound row's cell has no ValueType of its own under Mono; its column has.
            Dim texto = CStr(formattedValue), tipo = cell.OwningColumn.ValueType, d As Date, n As Decimal
            If texto = "" Then Return DBNull.Value
            If tipo Is GetType(Date) AndAlso cellStyle.Format <> "" AndAlso Date.TryParseExact(texto, cellStyle.Format, Nothing, Globalization.DateTimeStyles.None, d) Then Return d
            If Type.GetTypeCode(tipo) >= TypeCode.SByte AndAlso Type.GetTypeCode(tipo) <= TypeCode.Decimal AndAlso Decimal.TryParse(texto, Globalization.NumberStyles.Number, Nothing, n) Then Return Convert.ChangeType(n, tipo)
            Return base()
        End Function
    End Class

    ''' <summary>A list cell that keeps the list's value and shows its text, as a DataGridView's
    ''' does. (Mono's shows the value, opens on the list's first item and keeps the text.)</summary>
    Friend Class CelulaLista
        Inherits DataGridViewComboBoxCell

        ''' <summary>The item of the list whose member holds the value, or Nothing.</summary>
        Private Function Item(member As String, value As Object) As DataRow
            Dim t = TryCast(DataSource, DataTable)
            If t Is Nothing OrElse Not t.Columns.Contains(member) OrElse Not t.Columns.Contains(DisplayMember) Then Return Nothing
            For Each r As DataRow In t.Rows
                If r(member).ToString() = Convert.ToString(value) Then Return r
            Next
            Return Nothing
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
            Dim r = Item(ValueMember, value)
            If r IsNot Nothing Then Return r(DisplayMember).ToString()
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim r = Item(DisplayMember, formattedValue)
            If r IsNot Nothing Then Return r(ValueMember)
            Return CelulaTexto.Ler(Me, formattedValue, cellStyle, Function() MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
        End Function

        Public Overrides Sub DetachEditingControl()
            CelulaTexto.Devolve(DataGridView)
            MyBase.DetachEditingControl()
        End Sub

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim lista = DirectCast(DataGridView.EditingControl, ComboBox)
            lista.SelectedIndex = lista.FindStringExact(Convert.ToString(initialFormattedValue))
        End Sub
    End Class

    ''' <summary>Shows and edits a DataTable: a caption over a DataGridView.</summary>
    Public Class GridGroupingControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Binding As New BindingSource
        Private ReadOnly caption As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Private source As Object
        Private editing, changed As Boolean

        Public Event TableControlCellClick(sender As Object, e As GridTableControlCellClickEventArgs)
        Public Event TableControlCellDoubleClick(sender As Object, e As GridTableControlCellClickEventArgs)
        Public Event TableControlCurrentCellValidated(sender As Object, e As GridTableControlEventArgs)

        Public Sub New()
            TableControl = New GridTableControl With {.Owner = Me, .Dock = DockStyle.Fill, .BindingContext = New BindingContext(),
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersWidth = 24,
                .BackgroundColor = SystemColors.Window, .AllowUserToAddRows = False}
            TableDescriptor = New GridTableDescriptor(Me)
            Table = New GridTable(Me)
            TableModel = New GridTableModel(Me)
            TopLevelGroupOptions.Owner = Me
            Controls.Add(TableControl)
            Controls.Add(caption)
            Dim dgv = TableControl
            AddHandler dgv.DataBindingComplete, Sub() ApplyAll()
            AddHandler dgv.DataError, Sub(s, e) e.ThrowException = False
            ' Clicks on the column header row (RowIndex -1) raise nothing here, and RowIndex and
            ' ColIndex are DataGridView indexes, whereas Syncfusion raises the event for header
            ' cells too and counts caption and header rows in its row indexes.
            AddHandler dgv.CellClick, Sub(s, e) If e.RowIndex >= 0 Then RaiseEvent TableControlCellClick(Me, New GridTableControlCellClickEventArgs(dgv, e.RowIndex, e.ColumnIndex))
            AddHandler dgv.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then RaiseEvent TableControlCellDoubleClick(Me, New GridTableControlCellClickEventArgs(dgv, e.RowIndex, e.ColumnIndex))
            AddHandler dgv.CellBeginEdit, Sub() editing = True
            AddHandler dgv.CellValueChanged, Sub(s, e) If editing AndAlso e.RowIndex >= 0 Then changed = True
            AddHandler dgv.CellValidated, Sub() RaiseValidated()
            AddHandler dgv.CellEndEdit, Sub()
                                            RaiseValidated()
                                            editing = False
                                            LinhaNova()
                                        End Sub
            AddHandler dgv.Enter, Sub() LinhaNova()
            AddHandler dgv.ColumnAdded, Sub(s, e) If e.Column.CellType Is GetType(DataGridViewTextBoxCell) Then e.Column.CellTemplate = New CelulaTexto
        End Sub

        ' Not zero: Mono's DataGridView throws when its current row moves while it has no height.
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(240, 150)
            End Get
        End Property

        Private Sub RaiseValidated()
            If Not changed Then Return
            changed = False
            RaiseEvent TableControlCurrentCellValidated(Me, New GridTableControlEventArgs(TableControl))
        End Sub

        Public ReadOnly Property TableControl As GridTableControl
        Public ReadOnly Property TableDescriptor As GridTableDescriptor
        Public ReadOnly Property Table As GridTable
        Public ReadOnly Property TableModel As GridTableModel
        Public ReadOnly Property TableOptions As New GridTableOptionsStyleInfo
        Public ReadOnly Property TopLevelGroupOptions As New GridGroupOptionsStyleInfo
        Public ReadOnly Property ChildGroupOptions As New GridGroupOptionsStyleInfo
        Public ReadOnly Property NestedTableGroupOptions As New GridGroupOptionsStyleInfo
        Public ReadOnly Property GridGroupDropArea As New GridGroupDropArea

        Public Property AlphaBlendSelectionColor As Color
        Public Property ShowCurrentCellBorderBehavior As GridShowCurrentCellBorder
        Public Property UseRightToLeftCompatibleTextBox As Boolean
        Public Property VersionInfo As String
        Public Property AllowedOptimizations As Syncfusion.Grouping.EngineOptimizations
        Public Property ColorStyles As Syncfusion.Windows.Forms.ColorStyles
        Public Property GridOfficeScrollBars As Syncfusion.Windows.Forms.OfficeScrollBars
        Public Property GridVisualStyles As Syncfusion.Windows.Forms.GridVisualStyles
        Public Property EnableAutoSize As Boolean
        ''' <summary>
        ''' ShowGroupDropArea, GridGroupDropArea and the child and nested group options are stored
        ''' only: no drop area appears and records cannot be grouped, unlike Syncfusion. The child
        ''' and nested options have no Owner, so setting their caption changes nothing on screen.
        ''' </summary>
        Public Property ShowGroupDropArea As Boolean
        Public Property BorderStyle As BorderStyle
        Public Property ActivateCurrentCellBehavior As GridCellActivateAction

        Private _browseOnly As Boolean
        Public Property BrowseOnly As Boolean
            Get
                Return _browseOnly
            End Get
            Set(value As Boolean)
                _browseOnly = value : ApplyAll()
            End Set
        End Property

        ''' <summary>The DataTable given, with any pending cell edit committed to it and no empty line.</summary>
        Public Property DataSource As Object
            Get
                ' Unlike Syncfusion's plain getter, reading DataSource ends any cell edit and
                ' deletes the empty lines the grid keeps for new records. No empty line shows
                ' again until the grid is next entered, an edit ends or a setting calls ApplyAll.
                Commit()
                LinhaNova(True)
                Return source
            End Get
            Set(value As Object)
                source = value
                TableControl.DataSource = Nothing
                TableControl.Columns.Clear()
                ' Column descriptors come only from a DataTable or a DataView's table; any other
                ' source clears them, so its columns cannot be set up, whereas Syncfusion builds
                ' descriptors from any list's properties.
                Dim table = TryCast(value, DataTable)
                If table Is Nothing AndAlso TypeOf value Is DataView Then table = DirectCast(value, DataView).Table
                TableDescriptor.Columns.Reset(Me, table)
                Binding.DataSource = value
                If value IsNot Nothing Then TableControl.DataSource = Binding
                ApplyAll()
            End Set
        End Property

        Friend Sub Commit()
            If TableControl.IsCurrentCellInEditMode Then TableControl.EndEdit()
            If Binding.DataSource IsNot Nothing Then Binding.CurrencyManager.EndCurrentEdit()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            Commit()
            MyBase.OnLeave(e)
        End Sub

        Friend Function ColumnOf(name As String) As DataGridViewColumn
            For Each c As DataGridViewColumn In TableControl.Columns
                If c.DataPropertyName = name Then Return c
            Next
            Return Nothing
        End Function

        ''' <summary>Puts the editing rights and every column's settings on the DataGridView.</summary>
        Friend Sub ApplyAll()
            If TableDescriptor Is Nothing OrElse TableModel Is Nothing Then Return
            With TableControl
                .ReadOnly = Not TableDescriptor.AllowEdit OrElse BrowseOnly OrElse TableModel.ReadOnly
                .AllowUserToDeleteRows = TableDescriptor.AllowRemove
            End With
            For Each c In TableDescriptor.Columns
                c.Apply()
            Next
            LinhaNova()
            UpdateCaption()
        End Sub

        ''' <summary>While records may be added, keeps one empty line in the table to type a new
        ''' record into; empty lines are not records, and go when the table is read. (Mono's
        ''' DataGridView's own new row adds and commits empty rows each time it is entered.)</summary>
        Private Sub LinhaNova(Optional tirar As Boolean = False)
            Dim t = TryCast(source, DataTable)
            If t Is Nothing Then Return
            Dim vazias As New List(Of DataRow)
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Added AndAlso Array.TrueForAll(r.ItemArray, Function(v) IsDBNull(v)) Then vazias.Add(r)
            Next
            If tirar OrElse Not TableDescriptor.AllowNew OrElse TableControl.ReadOnly Then
                vazias.ForEach(Sub(r) r.Delete())
            ElseIf vazias.Count = 0 Then
                t.Rows.Add(t.NewRow())
            End If
        End Sub

        Friend Sub UpdateCaption()
            Dim t = TryCast(Binding.List, DataView)
            caption.Visible = TopLevelGroupOptions.ShowCaption
            ' Only {TableName} and {RecordCount} are filled in, and any other placeholder is shown
            ' as typed; the text is refreshed only when ApplyAll runs or a caption setting
            ' changes.
            caption.Text = TopLevelGroupOptions.CaptionText.Replace("{TableName}", If(t Is Nothing, "", t.Table.TableName)).
                Replace("{RecordCount}", If(t Is Nothing, "0", t.Count.ToString()))
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing, so each setting takes effect as it is set during
        ''' initialization rather than being held until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
