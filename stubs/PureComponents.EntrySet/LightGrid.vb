' Stand-in for the commercial PureComponents EntrySet control library (namespace Lists):
' the LightGrid is a DataGridView that binds its DataSource, shows its HeaderText above the rows,
' raises ColumnBound for each bound column and applies a column's Format to its cells.
' Styles and localization texts are kept as plain properties and have no effect.
Imports System.ComponentModel

Namespace Lists

    ''' <summary>Kind of a bound field's values; ToString gives the name, e.g. "Date".</summary>
    Public Enum LightGridDataType : Text : Number : [Date] : [Boolean] : Other : End Enum

    Public Class LightGridStyle
        Public Property BackgroundStyle As LightGridBackgroundStyle
        Public Property BandStyle As LightGridBandStyle
        Public Property ColumnHeaderStyle As LightGridColumnHeaderStyle
        Public Property FilterStyle As LightGridFilterStyle
        Public Property FxRowStyle As LightGridFxRowStyle
        Public Property GridHeaderStyle As LightGridHeaderStyle
        Public Property InsertStyle As LightGridInsertStyle
        Public Property ListNavigatorStyle As LightGridListNavigatorStyle
        Public Property ListStyle As LightGridListStyle
        Public Property RowHeaderStyle As LightGridRowHeaderStyle
        Public Property StatusRowStyle As LightGridStatusRowStyle
        Public Property TotalRowStyle As LightGridTotalRowStyle
    End Class
    Public Class LightGridBackgroundStyle : End Class
    Public Class LightGridBandStyle : End Class
    Public Class LightGridColumnHeaderStyle : End Class
    Public Class LightGridFilterStyle : End Class
    Public Class LightGridFxRowStyle : Public Property FxForeColor As Color : End Class
    Public Class LightGridHeaderStyle : End Class
    Public Class LightGridInsertStyle : Public Property LineColor As Color : End Class
    Public Class LightGridListNavigatorStyle : End Class
    Public Class LightGridListStyle : End Class
    Public Class LightGridRowHeaderStyle : End Class
    Public Class LightGridStatusRowStyle : End Class
    Public Class LightGridTotalRowStyle : Public Property Width As Integer : End Class
    Public Class LightGridImageResources : End Class
    Public Class LightGridLocalization
        Public Property EditorValidation As LightGridLocalizationEditorValidation
        Public Property FilterMenu As LightGridLocalizationFilterMenu
        Public Property FilterRow As LightGridLocalizationFilterRow
        Public Property ListNavigatorRow As LightGridLocalizationListNavigatorRow
        Public Property TotalRow As LightGridLocalizationTotalRow
    End Class
    Public Class LightGridLocalizationEditorValidation : End Class
    Public Class LightGridLocalizationFilterMenu : Public Property FxRow As String : End Class
    Public Class LightGridLocalizationFilterRow : End Class
    Public Class LightGridLocalizationListNavigatorRow : End Class
    Public Class LightGridLocalizationTotalRow : End Class

    ''' <summary>A column bound to one field of the grid's DataSource.</summary>
    Public Class LightGridColumn
        Inherits DataGridViewTextBoxColumn
        Public Property DataType As LightGridDataType

        ''' <summary>Format string for the values in the column's cells.</summary>
        Public Property Format As String
            Get
                Return DefaultCellStyle.Format
            End Get
            Set(value As String)
                DefaultCellStyle.Format = value
            End Set
        End Property
    End Class

    Public Class LightGrid
        Inherits DataGridView

        Public Class ColumnBoundEventArgs
            Inherits EventArgs
            Public ReadOnly Property Column As LightGridColumn

            Public Sub New(column As LightGridColumn)
                _Column = column
            End Sub
        End Class

        ''' <summary>Raised for each column bound to a field of the DataSource.</summary>
        Public Event ColumnBound As EventHandler(Of ColumnBoundEventArgs)

        ''' <summary>When True (the default), setting DataSource makes a column for each of its fields.</summary>
        Public Property AutoBinding As Boolean = True
        Public Property AllowDataItem As Boolean
        Public Property ShowStatusRow As Boolean
        Public Property ShowTotalRow As Boolean
        Public Property StatusRowText As String
        Public Property ImageResources As LightGridImageResources
        Public Property Localization As LightGridLocalization
        Public Property Style As LightGridStyle
        Private ReadOnly Header As New Label With {.Location = New Point(1, 1), .Height = 20, .TextAlign = ContentAlignment.MiddleLeft, .Visible = False}

        Public Sub New()
            AutoGenerateColumns = False
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Controls.Add(Header)
        End Sub

        ''' <summary>Bound columns get the width of their header and values.</summary>
        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            Header.Width = ClientSize.Width - 2
        End Sub

        ''' <summary>While the HeaderText strip covers the top of the column headers, their names go below it.</summary>
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex <> -1 OrElse e.ColumnIndex < 0 OrElse Not Header.Visible Then Return
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim nameBounds = Rectangle.FromLTRB(e.CellBounds.Left + 3, e.CellBounds.Top + Header.Height, e.CellBounds.Right - 3, e.CellBounds.Bottom)
            TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, nameBounds, e.CellStyle.ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        ''' <summary>Text shown in a strip above the rows, over the top of the column headers.</summary>
        Public Property HeaderText As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
                Header.Visible = value <> ""
                ColumnHeadersHeight = If(Header.Visible, Header.Height, 0) + 23
            End Set
        End Property

        Public Property AllowDeleting As Boolean
            Get
                Return AllowUserToDeleteRows
            End Get
            Set(value As Boolean)
                AllowUserToDeleteRows = value
            End Set
        End Property

        Public Overloads ReadOnly Property Columns(index As Integer) As LightGridColumn
            Get
                Return CType(MyBase.Columns(index), LightGridColumn)
            End Get
        End Property

        ''' <summary>Binds the data; with AutoBinding each field gets a column, announced by ColumnBound.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                MyBase.DataSource = Nothing
                If AutoBinding Then
                    MyBase.Columns.Clear()
                    If value IsNot Nothing Then
                        For Each field As PropertyDescriptor In ListBindingHelper.GetListItemProperties(value)
                            Dim column As New LightGridColumn With {.Name = field.Name, .DataPropertyName = field.Name,
                                .HeaderText = field.DisplayName, .DataType = DataTypeOf(field.PropertyType)}
                            MyBase.Columns.Add(column)
                            RaiseEvent ColumnBound(Me, New ColumnBoundEventArgs(column))
                        Next
                    End If
                End If
                MyBase.DataSource = value
            End Set
        End Property

        Private Shared Function DataTypeOf(fieldType As Type) As LightGridDataType
            Select Case System.Type.GetTypeCode(If(Nullable.GetUnderlyingType(fieldType), fieldType))
                Case TypeCode.DateTime : Return LightGridDataType.Date
                Case TypeCode.Boolean : Return LightGridDataType.Boolean
                Case TypeCode.String, TypeCode.Char : Return LightGridDataType.Text
                Case TypeCode.SByte To TypeCode.Decimal : Return LightGridDataType.Number
                Case Else : Return LightGridDataType.Other
            End Select
        End Function
    End Class

End Namespace
