' Stand-in for ADODB, the ActiveX Data Objects library the program uses over its Access file.
' Only the members the program calls; the work is handed on to SQLite through Mono.Data.Sqlite.
' The database file is a SQLite file at the path of the connection string; when it is absent it is
' made from the schema file beside it (same name, .sql). The password in Provider is not used.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenDynamic = 2
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum CursorLocationEnum
        adUseClient = 3
    End Enum

    Public Enum ConnectModeEnum
        adModeReadWrite = 3
    End Enum

    Public Enum DataTypeEnum
        adEmpty = 0
    End Enum

    ''' <summary>Access's Year(), over the dates as this stand-in stores them.</summary>
    <SqliteFunction(Name:="Year", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class YearFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            Return CLng(Left(CStr(args(0)), 4))
        End Function
    End Class

    Public Class Connection
        Public Property Provider As String
        Public Property ConnectionString As String
        Public Property CursorLocation As CursorLocationEnum
        Public Property Mode As ConnectModeEnum
        Friend Base As SqliteConnection

        ''' <summary>
        ''' In this stub all four arguments are ignored and the ConnectionString property is read as
        ''' a file path, whereas ADODB's Open uses a connection string and user details passed to
        ''' it.
        ''' </summary>
        Public Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
            Static Registered As Boolean
            If Not Registered Then SqliteFunction.RegisterFunction(GetType(YearFunction)) : Registered = True
            Dim Chemin As String = Me.ConnectionString.Replace("\"c, Path.DirectorySeparatorChar)
            Dim Nouvelle As Boolean = Not File.Exists(Chemin)
            Base = New SqliteConnection("Data Source=" & Chemin)
            Base.Open()
            If Nouvelle Then
                Using Commande As New SqliteCommand(File.ReadAllText(Path.ChangeExtension(Chemin, ".sql")), Base)
                    Commande.ExecuteNonQuery()
                End Using
            End If
        End Sub
    End Class

    Public Class Field
        Private ReadOnly Table As Recordset
        Private ReadOnly Index As Integer
        Friend Sub New(Table As Recordset, Index As Integer)
            Me.Table = Table
            Me.Index = Index
        End Sub
        Public Property Value As Object
            Get
                Return Table.Ligne()(Index)
            End Get
            Set(value As Object)
                Table.Ligne()(Index) = value
                Table.Changes.Add(Index)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly Table As Recordset
        Friend Sub New(Table As Recordset)
            Me.Table = Table
        End Sub
        Default Public ReadOnly Property Item(Name As Object) As Field
            Get
                ' A numeric index is turned into text and looked up as a column name, so Fields(0)
                ' throws here, while ADODB's Fields also accepts an ordinal.
                Dim Index As Integer = Table.Noms.FindIndex(Function(N) String.Equals(N, CStr(Name), StringComparison.OrdinalIgnoreCase))
                If Index < 0 Then Throw New ArgumentException("Item cannot be found in the collection: " & CStr(Name))
                Return New Field(Table, Index)
            End Get
        End Property
    End Class

    Public Class Recordset
        Public Property ActiveConnection As Object
        Public Property CursorType As CursorTypeEnum
        Public Property LockType As LockTypeEnum
        Public Property CursorLocation As CursorLocationEnum
        Friend Noms As New List(Of String)
        Friend Changes As New HashSet(Of Integer)
        Private ReadOnly Dates As New HashSet(Of Integer)
        Private ReadOnly Lignes As New List(Of Object())
        Private ReadOnly Cles As New List(Of Object)
        Private Position As Integer
        Private Nouvelle As Object()
        Private Table As String

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Default Public ReadOnly Property Item(Name As Object) As Field
            Get
                Return Fields(Name)
            End Get
        End Property

        Private ReadOnly Property Base As SqliteConnection
            Get
                Return CType(ActiveConnection, Connection).Base
            End Get
        End Property

        ''' <summary>Runs the query and reads its whole result.</summary>
        Public Sub Open(Optional Source As Object = Nothing, Optional ActiveConnection As Object = Nothing, Optional CursorType As Object = Nothing, Optional LockType As Object = Nothing, Optional Options As Integer = -1)
            ' CursorType and LockType are ignored here: the whole result is copied into memory, so
            ' changes made later through other recordsets are not seen, unlike an ADODB dynamic
            ' cursor.
            If ActiveConnection IsNot Nothing Then Me.ActiveConnection = ActiveConnection
            Dim Requete As String = CStr(Source)
            ' Access's #yyyy/MM/dd# literals and Year(x) compared with a quoted year.
            Requete = Regex.Replace(Requete, "#\s*(\d{4})/(\d{1,2})/(\d{1,2})\s*#", Function(M) " '" & New Date(CInt(M.Groups(1).Value), CInt(M.Groups(2).Value), CInt(M.Groups(3).Value)).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "' ")
            Requete = Regex.Replace(Requete, "(Year\s*\([^)]*\)\s*[<>=]+\s*)'(\d+)'", "$1$2", RegexOptions.IgnoreCase)
            Table = Regex.Match(Requete, "\bFrom\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            Noms.Clear() : Dates.Clear() : Lignes.Clear() : Cles.Clear() : Position = 0 : Nouvelle = Nothing
            Using Commande As New SqliteCommand(Requete, Base), Lecteur As SqliteDataReader = Commande.ExecuteReader()
                For I As Integer = 0 To Lecteur.FieldCount - 1
                    Noms.Add(Lecteur.GetName(I))
                    If Lecteur.GetDataTypeName(I).ToUpperInvariant().Contains("DATE") Then Dates.Add(I)
                Next
                While Lecteur.Read()
                    Dim Ligne(Lecteur.FieldCount - 1) As Object
                    For I As Integer = 0 To Lecteur.FieldCount - 1
                        Ligne(I) = Lecteur.GetValue(I)
                        If Dates.Contains(I) AndAlso TypeOf Ligne(I) Is String Then Ligne(I) = Date.Parse(CStr(Ligne(I)), CultureInfo.InvariantCulture)
                    Next
                    Lignes.Add(Ligne)
                End While
            End Using
            For Each Ligne As Object() In Lignes
                Cles.Add(Cle(Ligne))
            Next
        End Sub

        Private Function Cle(Ligne As Object()) As Object
            Dim Index As Integer = Noms.FindIndex(Function(N) String.Equals(N, "Identification", StringComparison.OrdinalIgnoreCase))
            Return If(Index < 0, Nothing, Ligne(Index))
        End Function

        Friend Function Ligne() As Object()
            If Nouvelle IsNot Nothing Then Return Nouvelle
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return Lignes(Position)
        End Function

        Public ReadOnly Property EOF As Boolean
            Get
                Return Position >= Lignes.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Lignes.Count
            End Get
        End Property

        Public Sub MoveNext()
            ' Nothing stops moving past the end here, while ADODB raises an error when MoveNext is
            ' called with EOF already True.
            Position += 1
        End Sub

        Public Sub MoveLast()
            ' On an empty result Position becomes -1, so EOF reads False and the next field read
            ' throws ArgumentOutOfRangeException, whereas ADODB raises its BOF/EOF error on
            ' MoveLast.
            Position = Lignes.Count - 1
        End Sub

        Public Sub AddNew()
            ' Field changes on the current row that were not yet passed to Update are dropped from
            ' the write here, whereas ADODB's AddNew first saves an edit in progress.
            Nouvelle = New Object(Noms.Count - 1) {}
            Changes.Clear()
        End Sub

        ''' <summary>Inserts the new row, or writes the current one back by its Identification.</summary>
        Public Sub Update()
            Dim Colonnes As New List(Of Integer)(Changes)
            Using Commande As New SqliteCommand("", Base)
                For Each I As Integer In Colonnes
                    Dim Valeur As Object = Ligne()(I)
                    If TypeOf Valeur Is String AndAlso Dates.Contains(I) AndAlso IsDate(Valeur) Then Valeur = CDate(Valeur)
                    If TypeOf Valeur Is Date Then Valeur = CDate(Valeur).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    Commande.Parameters.AddWithValue("@p" & I, If(Valeur, DBNull.Value))
                Next
                If Nouvelle IsNot Nothing Then
                    Commande.CommandText = "INSERT INTO " & Table & " (" & String.Join(", ", Colonnes.ConvertAll(Function(I) Noms(I))) & ") VALUES (" & String.Join(", ", Colonnes.ConvertAll(Function(I) "@p" & I)) & ")"
                Else
                    Commande.CommandText = "UPDATE " & Table & " SET " & String.Join(", ", Colonnes.ConvertAll(Function(I) Noms(I) & " = @p" & I)) & " WHERE Identification = @cle"
                    Commande.Parameters.AddWithValue("@cle", Cles(Position))
                End If
                If Colonnes.Count > 0 Then Commande.ExecuteNonQuery()
            End Using
            If Nouvelle IsNot Nothing Then
                Lignes.Add(Nouvelle) : Cles.Add(Cle(Nouvelle)) : Position = Lignes.Count - 1 : Nouvelle = Nothing
            Else
                Cles(Position) = Cle(Lignes(Position))
            End If
            Changes.Clear()
        End Sub

        Public Sub Close()
            Lignes.Clear() : Cles.Clear() : Position = 0 : Nouvelle = Nothing
        End Sub
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

End Namespace
