' Stand-in for AxMSFlexGridLib.AxMSFlexGrid, the ActiveX Microsoft FlexGrid the windows show their
' lists in: a Windows Forms control over a DataGridView, with only the members the program calls.
' Row 0 is the header row and is shown like the others (bold); ColWidth is in twips (15 a pixel).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace MSFlexGridLib

    ''' <summary>The accessor forms (set_TextMatrix, ...) that the program calls beside the properties.</summary>
    Public MustInherit Class AxMSFlexGridAccessors
        Inherits UserControl
        Protected Friend MustOverride Function Lire(Row As Integer, Col As Integer) As String
        Protected Friend MustOverride Sub Ecrire(Row As Integer, Col As Integer, Value As String)
        Protected Friend MustOverride Sub Largeur(Col As Integer, Value As Integer)
        Protected Friend MustOverride Sub Alignement(Col As Integer, Value As Short)

        Public Function get_TextMatrix(Row As Integer, Col As Integer) As String
            Return Lire(Row, Col)
        End Function
        Public Sub set_TextMatrix(Row As Integer, Col As Integer, Value As String)
            Ecrire(Row, Col, Value)
        End Sub
        Public Sub set_ColWidth(Col As Integer, Value As Integer)
            Largeur(Col, Value)
        End Sub
        Public Sub set_ColAlignment(Col As Integer, Value As Short)
            Alignement(Col, Value)
        End Sub
    End Class

End Namespace

Namespace AxMSFlexGridLib

    Public Class AxMSFlexGrid
        Inherits MSFlexGridLib.AxMSFlexGridAccessors
        Implements ISupportInitialize

        Public Event ClickEvent As EventHandler
        Public Event RowColChange As EventHandler

        Private ReadOnly Grille As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .ColumnHeadersVisible = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.CellSelect, .MultiSelect = False}
        Private LigneCourante As Integer = 1
        ''' <summary>
        ''' Col starts at 0 here, while FlexGrid starts Col at its first non-fixed column, 1 by
        ''' default.
        ''' </summary>
        Private ColonneCourante As Integer

        Public Sub New()
            Controls.Add(Grille)
            Cols = 2
            Rows = 2
            AddHandler Grille.CellClick, AddressOf Grille_CellClick
        End Sub

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property Rows As Integer
            Get
                Return Grille.RowCount
            End Get
            Set(value As Integer)
                Grille.RowCount = value
                If value > 0 Then Grille.Rows(0).DefaultCellStyle.Font = New Font(Grille.Font, FontStyle.Bold)
                If LigneCourante >= value Then LigneCourante = Math.Max(value - 1, 0)
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return Grille.ColumnCount
            End Get
            Set(value As Integer)
                Grille.ColumnCount = value
                For Each Colonne As DataGridViewColumn In Grille.Columns
                    Colonne.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
                If ColonneCourante >= value Then ColonneCourante = Math.Max(value - 1, 0)
            End Set
        End Property

        Public Property Row As Integer
            Get
                Return LigneCourante
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Rows Then Throw New ArgumentOutOfRangeException("Row", "Invalid Row value")
                ' Setting Row in code raises no RowColChange here, while FlexGrid raises it
                ' whenever the current cell changes.
                LigneCourante = value
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return ColonneCourante
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Cols Then Throw New ArgumentOutOfRangeException("Col", "Invalid Col value")
                ColonneCourante = value
            End Set
        End Property

        Public Shadows Property TextMatrix(Row As Integer, Col As Integer) As String
            Get
                Return Lire(Row, Col)
            End Get
            Set(value As String)
                Ecrire(Row, Col, value)
            End Set
        End Property

        Public Shadows Property ColWidth(Col As Integer) As Integer
            Get
                Return If(Grille.Columns(Col).Visible, Grille.Columns(Col).Width * 15, 0)
            End Get
            Set(value As Integer)
                Largeur(Col, value)
            End Set
        End Property

        Public Shadows Property ColAlignment(Col As Integer) As Short
            Get
                ' This getter always returns 0 here, while FlexGrid returns the alignment last
                ' set.
                Return 0
            End Get
            Set(value As Short)
                Alignement(Col, value)
            End Set
        End Property

        ''' <summary>Alignment of the cell at the current Row and Col.</summary>
        Public Property CellAlignment As Short
            Get
                Return 0
            End Get
            Set(value As Short)
                Grille.Rows(LigneCourante).Cells(ColonneCourante).Style.Alignment = VersAlignement(value)
            End Set
        End Property

        Protected Friend Overrides Function Lire(Row As Integer, Col As Integer) As String
            Return CStr(Grille.Rows(Row).Cells(Col).Value)
        End Function

        Protected Friend Overrides Sub Ecrire(Row As Integer, Col As Integer, Value As String)
            Grille.Rows(Row).Cells(Col).Value = Value
        End Sub

        Protected Friend Overrides Sub Largeur(Col As Integer, Value As Integer)
            Grille.Columns(Col).Visible = Value > 0
            If Value > 0 Then Grille.Columns(Col).Width = Math.Max(Value \ 15, 2)
        End Sub

        Protected Friend Overrides Sub Alignement(Col As Integer, Value As Short)
            Grille.Columns(Col).DefaultCellStyle.Alignment = VersAlignement(Value)
        End Sub

        ' FlexGrid alignments: 0-2 left, 3-5 centre, 6-8 right (top, centre, bottom); 9 general.
        Private Shared Function VersAlignement(Value As Short) As DataGridViewContentAlignment
            Select Case Value
                Case 3 To 5 : Return DataGridViewContentAlignment.MiddleCenter
                Case 6 To 8 : Return DataGridViewContentAlignment.MiddleRight
                ' 9, general, gives left here, while FlexGrid aligns general text left and numbers
                ' right; the top, centre or bottom part is dropped.
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        ''' <summary>
        ''' Only mouse clicks move Row and Col here; arrow keys move the DataGridView's own current
        ''' cell without updating them or raising RowColChange, unlike FlexGrid.
        ''' </summary>
        Private Sub Grille_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim Change As Boolean = e.RowIndex <> LigneCourante OrElse e.ColumnIndex <> ColonneCourante
            LigneCourante = e.RowIndex
            ColonneCourante = e.ColumnIndex
            If Change Then RaiseEvent RowColChange(Me, EventArgs.Empty)
            RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
