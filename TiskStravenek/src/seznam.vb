' Defines a label-page layout record that tracks its own unsaved changes, a loader that builds a
' list of such records from the data layer, and a font decoder used while loading. C_PageLabels
' holds the layout values plus new, edit and delete flags; Edit snapshots the values so Cancel can
' restore them, and Update writes whichever flagged changes exist through DBPagesLabel and then
' clears those flags. C_PageLabelsEng.GetPagesLabelsAll reads every current row, fills one
' C_PageLabels per row, decodes the four stored fonts, and links each record to the returned
' C_SeznamPagesLabels through Parent.
Option Strict On
Imports System.IO
Imports System.Drawing.Text
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

Public Class C_PageLabels

    Private mvarPage_ID As String 'lokální kopie
    Private mvarAddress As String 'lokální kopie
    Private mvarPageSizeWidth As Integer
    Private mvarPageSizeHeight As Integer
    Private mvarLeftCornerDistanc As Integer
    Private mvarUpCornerDistanc As Integer
    Private mvarColumnsDistanc As Integer
    Private mvarRowsDistanc As Integer
    Private mvarColumnsCount As Integer
    Private mvarRowsCount As Integer
    Private mvarFontPrijmeni As Font
    Private mvarFontDay As Font
    Private mvarFontSchool As Font
    Private mvarFontMonth As Font
    Private mvarDistancPrijmeni As Integer
    Private mvarDistancSchool As Integer
    Private mvarDistancDay As Integer
    Private mvarDistancMonth As Integer
    Private mvarLandscape As Boolean 'lokální kopie
    Private mvarWithowtShowing As Boolean 'lokální kopie

    ''' <summary>
    ''' Snapshot of every value above, written only by Edit and read back only by Cancel; before the
    ''' first Edit these hold default values.
    ''' </summary>
    Private old_mvarPage_ID As String 'lokální kopie
    Private old_mvarAddress As String 'lokální kopie
    Private old_mvarPageSizeWidth As Integer
    Private old_mvarPageSizeHeight As Integer
    Private old_mvarLeftCornerDistanc As Integer
    Private old_mvarUpCornerDistanc As Integer
    Private old_mvarColumnsDistanc As Integer
    Private old_mvarRowsDistanc As Integer
    Private old_mvarColumnsCount As Integer
    Private old_mvarRowsCount As Integer
    Private old_mvarFontPrijmeni As Font
    Private old_mvarFontDay As Font
    Private old_mvarFontSchool As Font
    Private old_mvarFontMonth As Font
    Private old_mvarDistancPrijmeni As Integer
    Private old_mvarDistancSchool As Integer
    Private old_mvarDistancDay As Integer
    Private old_mvarDistancMonth As Integer
    Private old_mvarLandscape As Boolean 'lokální kopie
    Private old_mvarWithowtShowing As Boolean 'lokální kopie
    'lokální proměnná pro uložení názvu názvu objektu nadřízeného kolekce, který obsahuje
    Private mvarIsNew As Boolean
    ''' <summary>
    ''' The three state flags are independent, so one object can be new, edited and deleted at once,
    ''' and Update handles each one it finds in that order.
    ''' </summary>
    Private mvarIsEdit As Boolean
    Private mvarIsDeleted As Boolean
    ''' <summary>
    ''' Owning list, needed by Update for the uniqueness check on insert and for removal on delete.
    ''' </summary>
    Private mvarParent As C_SeznamPagesLabels

    ''' <summary>
    ''' Can be assigned only once; a second assignment raises a run-time error, though assigning
    ''' Nothing first leaves the slot open for a later assignment.
    ''' </summary>
    Public Property Parent() As C_SeznamPagesLabels
        Get
            Parent = mvarParent
        End Get
        Set(value As C_SeznamPagesLabels)
            If mvarParent Is Nothing Then
                mvarParent = value
            Else
                Err.Raise(-2147189360, , "Parent property is read-only")
            End If
        End Set
    End Property
    ''' <summary>
    ''' True as soon as any one of the edit, new or delete flags is set, so a record only marked for
    ''' deletion still counts as dirty.
    ''' </summary>
    Public ReadOnly Property Dirty() As Boolean
        Get
            If mvarIsEdit = True Or mvarIsNew = True Or mvarIsDeleted = True Then
                Dirty = True
            Else
                Dirty = False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Setting this directly skips the snapshot that Edit takes, so a later Cancel would restore
    ''' whatever the snapshot fields still hold.
    ''' </summary>
    Public Property IsEdit() As Boolean
        Get
            IsEdit = mvarIsEdit
        End Get
        Set(ByVal Value As Boolean)
            mvarIsEdit = Value
        End Set
    End Property
    Public Property IsNew() As Boolean
        Get
            IsNew = mvarIsNew
        End Get
        Set(ByVal Value As Boolean)
            mvarIsNew = Value
        End Set
    End Property


    ''' <summary>
    ''' Serves as the record key: Update passes it to UpdatePage, InsertPage and DeletePage.
    ''' </summary>
    Public Property Page_ID() As String
        Get
            Page_ID = mvarPage_ID
        End Get
        Set(value As String)
            mvarPage_ID = value
        End Set
    End Property
    Public Property Address() As String
        Get
            Address = mvarAddress
        End Get
        Set(value As String)
            mvarAddress = value
        End Set
    End Property


    ''' <summary>
    ''' Page size, margins, gaps and grid counts are stored and saved as given; nothing in this
    ''' class checks their range or sign.
    ''' </summary>
    Public Property PageSizeWidth() As Integer
        Get
            PageSizeWidth = mvarPageSizeWidth
        End Get
        Set(ByVal Value As Integer)
            mvarPageSizeWidth = Value
        End Set
    End Property
    Public Property PageSizeHeight() As Integer
        Get
            PageSizeHeight = mvarPageSizeHeight
        End Get
        Set(ByVal Value As Integer)
            mvarPageSizeHeight = Value
        End Set
    End Property
    Public Property LeftCornerDistanc() As Integer
        Get
            LeftCornerDistanc = mvarLeftCornerDistanc
        End Get
        Set(ByVal Value As Integer)
            mvarLeftCornerDistanc = Value
        End Set
    End Property
    Public Property UpCornerDistanc() As Integer
        Get
            UpCornerDistanc = mvarUpCornerDistanc
        End Get
        Set(ByVal Value As Integer)
            mvarUpCornerDistanc = Value
        End Set
    End Property
    Public Property ColumnsDistanc() As Integer
        Get
            ColumnsDistanc = mvarColumnsDistanc
        End Get
        Set(ByVal Value As Integer)
            mvarColumnsDistanc = Value
        End Set
    End Property
    Public Property RowsDistanc() As Integer
        Get
            RowsDistanc = mvarRowsDistanc
        End Get
        Set(ByVal Value As Integer)
            mvarRowsDistanc = Value
        End Set
    End Property
    Public Property ColumnsCount() As Integer
        Get
            ColumnsCount = mvarColumnsCount
        End Get
        Set(ByVal Value As Integer)
            mvarColumnsCount = Value
        End Set
    End Property
    Public Property RowsCount() As Integer
        Get
            RowsCount = mvarRowsCount
        End Get
        Set(ByVal Value As Integer)
            mvarRowsCount = Value
        End Set
    End Property

    ''' <summary>
    ''' Each font is kept as a Font object here; the loader builds it from a base64 string stored in
    ''' the row.
    ''' </summary>
    Public Property FontPrijmeni() As Font
        Get
            FontPrijmeni = mvarFontPrijmeni
        End Get
        Set(ByVal Value As Font)
            mvarFontPrijmeni = Value
        End Set
    End Property
    Public Property FontSchool() As Font
        Get
            FontSchool = mvarFontSchool
        End Get
        Set(ByVal Value As Font)
            mvarFontSchool = Value
        End Set
    End Property
    Public Property FontDay() As Font
        Get
            FontDay = mvarFontDay
        End Get
        Set(ByVal Value As Font)
            mvarFontDay = Value
        End Set
    End Property
    Public Property FontMonth() As Font
        Get
            FontMonth = mvarFontMonth
        End Get
        Set(ByVal Value As Font)
            mvarFontMonth = Value
        End Set
    End Property
    Public Property DistancPrijmeni() As Integer
        Get
            DistancPrijmeni = mvarDistancPrijmeni
        End Get
        Set(ByVal Value As Integer)
            mvarDistancPrijmeni = Value
        End Set
    End Property
    Public Property DistancSchool() As Integer
        Get
            DistancSchool = mvarDistancSchool
        End Get
        Set(ByVal Value As Integer)
            mvarDistancSchool = Value
        End Set
    End Property
    Public Property DistancDay() As Integer
        Get
            DistancDay = mvarDistancDay
        End Get
        Set(ByVal Value As Integer)
            mvarDistancDay = Value
        End Set
    End Property
    Public Property DistancMonth() As Integer
        Get
            DistancMonth = mvarDistancMonth
        End Get
        Set(ByVal Value As Integer)
            mvarDistancMonth = Value
        End Set
    End Property


    Public Property Landscape() As Boolean
        Get
            Landscape = mvarLandscape
        End Get
        Set(value As Boolean)
            mvarLandscape = value
        End Set
    End Property
    Public Property WithowtShowing() As Boolean
        Get
            WithowtShowing = mvarWithowtShowing
        End Get
        Set(value As Boolean)
            mvarWithowtShowing = value
        End Set
    End Property

    ''' <summary>
    ''' Call before changing properties so Cancel can roll back; Font values are reference types, so
    ''' the snapshot holds the same Font objects rather than copies.
    ''' </summary>
    Public Sub Edit()
        'vkládá aktuální hodnoty do staré kopie
        old_mvarPage_ID = mvarPage_ID
        old_mvarAddress = mvarAddress
        old_mvarPageSizeWidth = mvarPageSizeWidth
        old_mvarPageSizeHeight = mvarPageSizeHeight
        old_mvarLeftCornerDistanc = mvarLeftCornerDistanc
        old_mvarUpCornerDistanc = mvarUpCornerDistanc
        old_mvarColumnsDistanc = mvarColumnsDistanc
        old_mvarRowsDistanc = mvarRowsDistanc
        old_mvarColumnsCount = mvarColumnsCount
        old_mvarRowsCount = mvarRowsCount
        old_mvarFontPrijmeni = mvarFontPrijmeni
        old_mvarFontSchool = mvarFontSchool
        old_mvarFontDay = mvarFontDay
        old_mvarFontMonth = mvarFontMonth
        old_mvarDistancPrijmeni = mvarDistancPrijmeni
        old_mvarDistancSchool = mvarDistancSchool
        old_mvarDistancDay = mvarDistancDay
        old_mvarDistancMonth = mvarDistancMonth
        old_mvarLandscape = mvarLandscape
        old_mvarWithowtShowing = mvarWithowtShowing
        'nastaví mvarIsEdit indikaor editace
        mvarIsEdit = True
    End Sub
    ''' <summary>
    ''' Only marks the record; the database row is deleted and the record leaves its parent list
    ''' when Update runs.
    ''' </summary>
    Public Sub Delete()
        'nastaví mvarIsDeleted indikaor vymazání
        mvarIsDeleted = True
    End Sub
    ''' <summary>
    ''' Marks the record for insertion on the next Update, which first asks Parent whether the
    ''' record is unique.
    ''' </summary>
    Public Sub AddNew()
        'nastaví  mvarIsNew indikator nového objektu
        mvarIsNew = True
    End Sub
    ''' <summary>
    ''' Always clears the delete and new flags, but restores values only while in edit mode; for
    ''' example, after AddNew then Cancel, the entered values remain and only IsNew becomes False.
    ''' </summary>
    Public Sub Cancel()
        'měla by obnovit programové proměnné určitého objektu na jejich stávající hodnoty
        'natavuje mvarIsDeleted indikátor vymazání na false
        mvarIsDeleted = False
        '-------------------------------mvarIsDirty  
        If mvarIsEdit Then
            'V editačním režimu obnovuje programové proměnné určitého objektu 
            'na jejich stávající hodnoty
            mvarPage_ID = old_mvarPage_ID
            mvarAddress = old_mvarAddress
            mvarPageSizeWidth = old_mvarPageSizeWidth
            mvarPageSizeHeight = old_mvarPageSizeHeight
            mvarLeftCornerDistanc = old_mvarLeftCornerDistanc
            mvarUpCornerDistanc = old_mvarUpCornerDistanc
            mvarColumnsDistanc = old_mvarColumnsDistanc
            mvarRowsDistanc = old_mvarRowsDistanc
            mvarColumnsCount = old_mvarColumnsCount
            mvarRowsCount = old_mvarRowsCount
            mvarFontPrijmeni = old_mvarFontPrijmeni
            mvarFontSchool = old_mvarFontSchool
            mvarFontDay = old_mvarFontDay
            mvarFontMonth = old_mvarFontMonth
            mvarDistancPrijmeni = old_mvarDistancPrijmeni
            mvarDistancSchool = old_mvarDistancSchool
            mvarDistancDay = old_mvarDistancDay
            mvarDistancMonth = old_mvarDistancMonth
            mvarLandscape = old_mvarLandscape
            mvarWithowtShowing = old_mvarWithowtShowing
            'nastavuje příznak editačního režimu na false
            mvarIsEdit = False
        End If

        'nastavuje příznak nového objektu na false
        mvarIsNew = False

    End Sub
    Public Property IsDeleted() As Boolean
        Get
            IsDeleted = mvarIsDeleted
        End Get
        Set(ByVal Value As Boolean)
            mvarIsDeleted = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs the edit, insert and delete steps in that order, each only if its flag is set, and
    ''' returns True if any step succeeded; a database failure shows a message and leaves that flag
    ''' set so the step can be retried.
    ''' </summary>
    Public Function Update() As Boolean
        Dim db_PagesLabel As New DBPagesLabel
        ' Assigning to the function name sets the value that the final Return hands back, so a
        ' success in one step survives later steps that do nothing.
        Update = False
        '--------------------------------Update
        'pokud je aktuální instance třídy C_PageLabels v režimu editace, provede změnu údajů v databázi
        If IsEdit Then
            ' Exceptions from the data layer are rethrown unchanged, so the flags stay as they
            ' were and the caller sees the original error.
            Try
                'mění editační údaje v databázi
                Dim rslt As Boolean = db_PagesLabel.UpdatePage(Page_ID, Address, PageSizeWidth, PageSizeHeight, LeftCornerDistanc, UpCornerDistanc, ColumnsDistanc, RowsDistanc, ColumnsCount, RowsCount, FontPrijmeni, FontSchool, FontDay, FontMonth, DistancPrijmeni, DistancSchool, DistancDay, DistancMonth, Landscape, WithowtShowing)
                ' UpdatePage reports failure as False rather than an exception; only on True is
                ' IsEdit cleared.
                If rslt = False Then
                    MsgBox("Změna údajů se nezdařila.", MsgBoxStyle.Exclamation, "Chyba aplikace !")
                Else
                    'nastaví IsEdit indikator úpravy na hodnotu false
                    IsEdit = False
                    'nastaví logickou proměnnou pro indikaci provedení této části metody na true
                    Update = True
                End If
            Catch e As Exception
                'vyvola chybu
                Throw
            End Try
        End If
        '--------------------------------Insert
        If IsNew Then
            'zkontroluje existenci nového objektu v databázi
            If Not Parent.IsUnique(Me) Then
                ' Returns at once with False even if the edit step above already succeeded, and
                ' the delete step is not reached; Parent must be set here, or this line throws a
                ' null reference error.
                Return False
            End If
            'máječ režimu přidání nového zaznamu
            Try
                'vloží nový objekt C_PageLabels určený hodnotou aktualní instance v databáze
                Dim rslt As Boolean = db_PagesLabel.InsertPage(Page_ID, Address, PageSizeWidth, PageSizeHeight, LeftCornerDistanc, UpCornerDistanc, ColumnsDistanc, RowsDistanc, ColumnsCount, RowsCount, FontPrijmeni, FontSchool, FontDay, FontMonth, DistancPrijmeni, DistancSchool, DistancDay, DistancMonth, Landscape, WithowtShowing)
                If rslt = False Then
                    MsgBox("Změna údajů se nezdařila.", MsgBoxStyle.Exclamation, "Chyba aplikace !")
                Else
                    'nastaví IsNew indikator nového objektu na hodnotu false
                    IsNew = False
                    'nastavuje logickou proměnnou pro indikaci provedení této části metody na true
                    Update = True
                End If
                'zachycení chyb runtime
            Catch e As Exception
                'vyvola chybu
                Throw
            End Try
        End If
        '--------------------------------Delete
        If IsDeleted Then
            ' Uses the same Page_ID key; the record is taken out of Parent only after the database
            ' delete returns True.
            Try
                'odebere z přiřazeného objektu kolekce  aktuálni instanci třídy (this) (C_PageLabels)
                If db_PagesLabel.DeletePage(Page_ID) = False Then
                    MsgBox("Změna údajů se nezdařila.", MsgBoxStyle.Exclamation, "Chyba aplikace !")
                Else
                    'vymaže z seznamu aktuální položku
                    Parent.Remove(Me)
                    'nastavuje logickou proměnnou pro indikaaci provedení této části metody na true
                    IsDeleted = False
                    ' The delete flag is cleared only after the record has left the list, so a
                    ' failed delete keeps the record marked.
                    Update = True
                End If
            Catch e As Exception
                'vyvola chybu
                Throw
            End Try
        End If
        ' False means nothing was saved: either no flag was set, every attempted step reported
        ' failure, or the uniqueness check stopped the insert.
        Return Update
    End Function
End Class

''' <summary>
''' Reads stored label-page layouts and turns each data row into a C_PageLabels linked to one shared
''' list.
''' </summary>
Public Class C_PageLabelsEng
    ''' <summary>
    ''' Returns Nothing when the data layer gives no data set, otherwise a list that may be empty;
    ''' only the first table of the data set is read.
    ''' </summary>
    Public Function GetPagesLabelsAll() As C_SeznamPagesLabels
        Dim tableDesk As DataRow()
        Dim db_pg As New DBPagesLabel()
        Dim ds As DataSet
        Dim pgLabels As C_PageLabels
        Dim seznam As C_SeznamPagesLabels = Nothing
        ' načtení datové vrstvy do objektu datové sady
        ds = db_pg.GetAllRecords()
        ' A Nothing result is reported to the user with a message box instead of an exception, so
        ' callers must check the return value for Nothing.
        If ds Is Nothing Then
            MsgBox("Chyba při plnění daty z datové vrstvy", MsgBoxStyle.Information, "Chyba")
        Else
            ' vytvoření nové instance objektu Collec
            seznam = New C_SeznamPagesLabels
            'Naplnit kolekci cílovými entitami
            tableDesk = ds.Tables(0).Select(Nothing, Nothing, DataViewRowState.CurrentRows)
            ' Select with no filter or sort and CurrentRows state returns every row not marked
            ' deleted, in table order.
            For Each row As DataRow In tableDesk
                'naalokování instance objektu C_PageLabels
                pgLabels = New C_PageLabels
                With pgLabels
                    ' Read outside the Try, so a null or unconvertible Page_ID in any row stops
                    ' the whole load with an exception instead of skipping the row.
                    .Page_ID = CStr(row("Page_ID"))
                    Try
                        ' A null address becomes an empty string; every other column has no null
                        ' handling, so a null there makes the conversion throw and the row is
                        ' skipped.
                        .Address = CStr(IIf(IsDBNull(row("Address")), "", row("Address")))
                        .PageSizeWidth = CInt(row("PageSizeWidth"))
                        .PageSizeHeight = CInt(row("PageSizeHeight"))
                        .LeftCornerDistanc = CInt(row("LeftCornerDistanc"))
                        .UpCornerDistanc = CInt(row("UpCornerDistanc"))
                        .ColumnsDistanc = CInt(row("ColumnsDistanc"))
                        .RowsDistanc = CInt(row("RowsDistanc"))
                        .ColumnsCount = CInt(row("ColumnsCount"))
                        .RowsCount = CInt(row("RowsCount"))
                        ' Invalid base64 text, a stream that is not a font, or any type rejected
                        ' by FontBinder throws here, which also drops the row.
                        .FontPrijmeni = DeserializeFontObject(CStr(row("FontPrijmeni")))
                        .FontSchool = DeserializeFontObject(CStr(row("FontSchool")))
                        .FontDay = DeserializeFontObject(CStr(row("FontDay")))
                        .FontMonth = DeserializeFontObject(CStr(row("FontMonth")))
                        .DistancPrijmeni = CInt(row("DistancPrijmeni"))
                        .DistancSchool = CInt(row("DistancSchool"))
                        .DistancDay = CInt(row("DistancDay"))
                        .DistancMonth = CInt(row("DistancMonth"))
                        .Landscape = CBool(row("Landscape"))
                        .WithowtShowing = CBool(row("WithowtShowing"))
                    Catch ex As Exception
                        ' A row that can't be read is left out, so it is never saved back half filled.
                        Continue For
                    End Try
                    ' inicializuje neměnitelné vlastnosti
                    .IsNew = False
                    ' Loaded records start clean, so Dirty is False until a caller marks them.
                    .IsEdit = False
                    ' Set after all values so a skipped row never gets a parent; this is the
                    ' single allowed assignment of Parent.
                    .Parent = seznam
                End With
                ' vložení nového objektu do kolekce, přičemz objekt je obsažen v kolekci
                ' jako hodnota (třída eng gpl objekt předá odkaz na novou instanci třídy
                seznam.Add(pgLabels)
                ' Clearing the variable makes sure the next pass always starts with a fresh
                ' instance and never reuses the one just added.
                pgLabels = Nothing
            Next
        End If
        'vrátí výsledek práce enginu
        Return seznam
    End Function


    ''' <summary>
    ''' Expects a base64 string holding a BinaryFormatter-serialized Font; the base64 decode runs
    ''' before the Try, so a FormatException from it reaches the caller without touching the stream.
    ''' </summary>
    Private Function DeserializeFontObject(ByVal fnt As String) As Font
        Dim binFormater As New BinaryFormatter() ' vytvoření nové instance
        'povolí při deserializaci pouze typy písma
        binFormater.Binder = New FontBinder()
        'deklaruje proměnnou pro vstupní stream dat 
        'naplněnou objektem dbFont převedeným do binární formy
        Dim streamOut As MemoryStream = New MemoryStream(Convert.FromBase64String(fnt))
        Try
            ' The cast fails if the stored graph's root object is not a Font, even when every type
            ' in it passed the binder.
            Return CType(binFormater.Deserialize(streamOut), Font)
        Finally
            ' The Finally block closes the stream whether deserialization returns a Font or
            ' throws.
            If Not (streamOut Is Nothing) Then
                streamOut.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' BinaryFormatter asks this binder for the type behind every type name it reads, so only the
    ''' names listed below can be built during deserialization.
    ''' </summary>
    Private NotInheritable Class FontBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' Matching is by exact, case-sensitive type name and the assembly name is ignored; for
        ''' example, "System.Drawing.Font" maps to Font whatever assembly the stream names.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Select Case typeName
                Case "System.Drawing.Font"
                    Return GetType(Font)
                Case "System.Drawing.FontStyle"
                    Return GetType(FontStyle)
                Case "System.Drawing.GraphicsUnit"
                    Return GetType(GraphicsUnit)
                Case Else
                    ' Any other name, including a differently cased one, aborts deserialization
                    ' with this exception, which in turn makes the loader skip the row.
                    Throw New SerializationException("Nepovolený typ: " & typeName)
            End Select
        End Function
    End Class
End Class
