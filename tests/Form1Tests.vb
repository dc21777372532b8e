' Drives the real Form1 as a user does: it sets the controls, clicks the buttons and reads what the
' window shows. Mono draws its own dialogs, so a test answers them through their own controls.

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Must match the join text that ComboBox2 offers, character for character, because tests both
    ''' choose it from that list and compare it inside the SQL shown in TextBox2.
    ''' </summary>
    Private Const Join As String = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)"

    ' keuzepakket.accdb, made from src/keuzepakket.sql as the README's start command makes it.
    Private Shared ReadOnly Database As String = MakeDatabase()

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so every test starts with its own
    ''' fresh Form1, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly Window As New Form1

    Public Sub New()
        ' Showing the window runs Form1_Load, as at the program's start.
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
    End Sub

    ''' <summary>
    ''' Runs once, as the initializer of the Shared field, so all tests read one file. Deleting
    ''' first means the script always runs on an empty file; a file left by an earlier run would
    ''' already hold its tables and rows.
    ''' </summary>
    Private Shared Function MakeDatabase() As String
        Dim path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "keuzepakket.accdb")
        IO.File.Delete(path)
        ' Unlike OleDbConnection, this connection string has no FailIfMissing, so opening it
        ' creates the file that was just deleted.
        Using connection As New SqliteConnection("Data Source=" + path)
            connection.Open()
            ' The script is expected beside the database in the base directory (keuzepakket.sql)
            ' and goes to SQLite as a single command text.
            Using command As New SqliteCommand(IO.File.ReadAllText(IO.Path.ChangeExtension(path, "sql")), connection)
                command.ExecuteNonQuery()
            End Using
        End Using
        Return path
    End Function

    ' Clicks, and answers the modal dialog that the click opens.
    Private Shared Sub WithDialog(ByVal click As Action, ByVal answer As Action(Of Form))
        ' The click opens a modal dialog whose message loop blocks click() until it closes. The
        ' UI-thread Timer still ticks inside that loop, and this is how the answer reaches the
        ' dialog, polling every 50 ms.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms
                                           If open.Modal Then
                                               ' Stopping before answering keeps a later tick from
                                               ' answering the same dialog twice or answering a
                                               ' dialog opened by the answer itself. Exit For
                                               ' matters because answer may close the form while
                                               ' OpenForms is being enumerated.
                                               timer.Stop()
                                               answer(open)
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' The timer is started before the click because click() does not return until the
            ' dialog is gone; the Using then disposes the timer.
            click()
        End Using
    End Sub

    ' A control or text that Mono's own dialog keeps to itself.
    Private Shared Function Field(ByVal owner As Object, ByVal declaredIn As Type, ByVal name As String) As Object
        ' GetField with NonPublic and Instance does not return private fields declared on a base
        ' class, so the caller passes the type that declares the field. A wrong name makes
        ' GetField return Nothing, and GetValue then throws.
        Return declaredIn.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ' "Laad de database": the file name typed into the dialog, then Open or Cancel.
    Private Sub ChooseFile(ByVal button As String)
        WithDialog(AddressOf Window.Button2.PerformClick,
                   Sub(dialog)
                       Dim files As FileDialog = Window.OpenFileDialog1
                       ' The full path goes into the name box, and button is the private field
                       ' name of either the Open or the Cancel button of Mono's FileDialog.
                       CType(Field(files, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = Database
                       CType(Field(files, GetType(FileDialog), button), Button).PerformClick()
                   End Sub)
    End Sub

    Private Shared Sub Choose(ByVal box As ComboBox, ByVal item As String)
        ' FindStringExact gives -1 for a missing item, which clears the selection. Setting an
        ' index equal to the current one raises no change event, which is why tests first choose
        ' another item, such as "vak1".
        box.SelectedIndex = box.FindStringExact(item)
    End Sub

    Private Shared Function Texts(ByVal box As ComboBox) As String()
        ' GetItemText returns the text the list displays, whatever type the items have.
        Return box.Items.Cast(Of Object).Select(Function(item) box.GetItemText(item)).ToArray()
    End Function

    ' "Voer de query uit": the rows of the grid, each as its values joined by |.
    Private Function Run() As String()
        ' Assumes Form1 binds a DataTable. A row (4, "Emma", "NT") becomes "4|Emma|NT".
        Window.Button1.PerformClick()
        Dim table As DataTable = Window.DataGrid1.DataSource
        Return table.Rows.Cast(Of DataRow).Select(Function(row) String.Join("|", row.ItemArray)).ToArray()
    End Function

    Private Function TextBoxes() As String
        ' An empty box leaves an empty part, so "4|Emma|NT|||" means the last three boxes are
        ' blank.
        Return String.Join("|", Window.TextBox3.Text, Window.TextBox4.Text, Window.TextBox5.Text, Window.TextBox6.Text, Window.TextBox7.Text, Window.TextBox8.Text)
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithEmptyLists()
        Assert.Equal("SQLOefenaar", Window.Text)
        Assert.Equal(16, Window.Icon.Width)
        For Each box As ComboBox In {Window.ComboBox1, Window.ComboBox2, Window.ComboBox4, Window.ComboBox5}
            Assert.Empty(box.Items)
            Assert.Equal("", box.Text)
        Next
    End Sub

    <Fact>
    Public Sub LoadingTheDatabaseKeepsItsPathAndOffersTheTables()
        ChooseFile("openSaveButton")
        Assert.Equal(Database, Window.database)
        Assert.Equal({"leerlingen", "profielen", Join}, Texts(Window.ComboBox2))
        Assert.Equal("leerlingen", Window.ComboBox2.Text)
    End Sub

    <Fact>
    Public Sub CancelInTheFileDialogChangesNothing()
        ChooseFile("cancelButton")
        Assert.Null(Window.database)
        Assert.Empty(Window.ComboBox2.Items)
    End Sub

    <Theory>
    <InlineData("leerlingen", 8, "id,naam,profiel", "profiel")>
    <InlineData("profielen", 16, "profiel,vak1,vak2,vak3", "profiel")>
    <InlineData(Join, 64, "id,naam,leerlingen.profiel,vak1,vak2,vak3", "leerlingen.profiel")>
    Public Sub ChoosingATableFillsTheSelectAndWhereLists(ByVal table As String, ByVal selects As Integer, ByVal fields As String, ByVal field As String)
        ChooseFile("openSaveButton")
        Choose(Window.ComboBox2, table)
        ' The expected counts are 2^n for n fields: "*" plus the 2^n − 1 nonempty combinations, so
        ' 3 fields give 1 + 7 = 8 and 6 fields give 64.
        Assert.Equal(selects, Window.ComboBox1.Items.Count)
        Assert.Equal("*", Window.ComboBox1.Text)
        Assert.Equal(fields, String.Join(",", Texts(Window.ComboBox3)))
        Assert.Equal(field, Window.ComboBox3.Text)
    End Sub

    <Theory>
    <InlineData("leerlingen", "*", 3)>
    <InlineData("leerlingen", "naam,profiel", 2)>
    <InlineData("profielen", "profiel,vak1,vak3", 3)>
    <InlineData(Join, "id,naam,leerlingen.profiel,vak2", 4)>
    <InlineData(Join, "*", 6)>
    <InlineData(Join, "naam,vak1,vak2", 3)>
    <InlineData(Join, "vak1,vak2,vak3", 3)>
    Public Sub TheSelectListSetsTheOrderByPositions(ByVal table As String, ByVal columns As String, ByVal positions As Integer)
        ChooseFile("openSaveButton")
        Choose(Window.ComboBox2, table)
        Choose(Window.ComboBox1, "vak1")
        Choose(Window.ComboBox1, columns)
        ' ORDER BY offers one position per selected column, 1 up to k; "*" counts every field of
        ' the table, 3 for leerlingen and 6 for the join.
        Assert.Equal(Enumerable.Range(1, positions).Select(Function(n) n.ToString()).ToArray(), Texts(Window.ComboBox5))
        Assert.Equal("1", Window.ComboBox5.Text)
    End Sub

    <Fact>
    Public Sub WhereAndOrderByShowAndHideTheirControls()
        Dim whereControls As Control() = {Window.ComboBox3, Window.ComboBox4, Window.Label5, Window.TextBox3, Window.TextBox8, Window.Label15}
        ' Setting Checked raises CheckedChanged only on a change; the window starts with CheckBox2
        ' checked and CheckBox3 unchecked, so each pair of steps toggles both ways.
        Window.CheckBox2.Checked = False
        Assert.All(whereControls, Sub(c) Assert.False(c.Visible))
        Window.CheckBox2.Checked = True
        Assert.All(whereControls, Sub(c) Assert.True(c.Visible))
        Dim orderControls As Control() = {Window.Label3, Window.ComboBox5, Window.ComboBox6}
        Window.CheckBox3.Checked = True
        Assert.All(orderControls, Sub(c) Assert.True(c.Visible))
        Window.CheckBox3.Checked = False
        Assert.All(orderControls, Sub(c) Assert.False(c.Visible))
    End Sub

    <Theory>
    <InlineData("profielen", "profiel", "CM,EM,NG,NT", "CM")>
    <InlineData("profielen", "vak1", "wiskunde", "wiskunde")>
    <InlineData("profielen", "vak2", "geschiedenis,economie,scheikunde", "geschiedenis")>
    <InlineData("profielen", "vak3", "tekenen,aardrijkskunde,biologie,natuurkunde", "natuurkunde")>
    <InlineData(Join, "leerlingen.profiel", "CM,EM,NG,NT", "CM")>
    Public Sub TheWhereFieldOffersItsFixedValues(ByVal table As String, ByVal field As String, ByVal values As String, ByVal value As String)
        ChooseFile("openSaveButton")
        Choose(Window.ComboBox2, table)
        Choose(Window.ComboBox3, "vak1")
        Choose(Window.ComboBox3, field)
        Assert.Equal(values, String.Join(",", Texts(Window.ComboBox4)))
        ' The preselected value is not always the first item: for vak3 it is "natuurkunde", the
        ' last.
        Assert.Equal(value, Window.ComboBox4.Text)
    End Sub

    <Fact>
    Public Sub ChoosingAProfielCopiesItIntoTheValueBox()
        ChooseFile("openSaveButton")
        ' Without choosing a table or field, the WHERE defaults to leerlingen and profiel.
        Choose(Window.ComboBox4, "NG")
        Assert.Equal("NG", Window.ComboBox4.Text)
        Assert.Equal({"3|Daan|NG"}, Run())
    End Sub

    <Fact>
    Public Sub IdAndNaamOfferTheValuesOfTheDatabase()
        ChooseFile("openSaveButton")
        Choose(Window.ComboBox3, "id")
        Assert.Equal({"1", "2", "3", "4", "5", "6"}, Texts(Window.ComboBox4))
        Choose(Window.ComboBox3, "naam")
        Assert.Equal({"Anouk", "Bram", "Daan", "Emma", "Lotte", "Sem"}, Texts(Window.ComboBox4))
        Choose(Window.ComboBox3, "profiel")
        Assert.Equal({"CM", "EM", "NG", "NT"}, Texts(Window.ComboBox4))
        Choose(Window.ComboBox3, "id")
        Choose(Window.ComboBox4, "4")
        Assert.Equal({"4|Emma|NT"}, Run())
        ' Two spaces after SELECT mark the empty DISTINCT slot, and the id value stays unquoted
        ' because it is a number.
        Assert.Equal("SELECT  * FROM leerlingen WHERE id = 4", Window.TextBox2.Text)
        Assert.Equal("4|Emma|NT|||", TextBoxes())
    End Sub

    <Fact>
    Public Sub BeforeTheDatabaseIsLoadedTheQueryOnlyGivesAMessage()
        Dim message As String = Nothing
        WithDialog(AddressOf Window.Button1.PerformClick,
                   Sub(box)
                       ' The message text is a private field of the runtime type of Mono's message
                       ' box, so box.GetType() is the declaring type.
                       message = box.Text + ": " + Field(box, box.GetType(), "msgbox_text")
                       box.Close()
                   End Sub)
        Assert.Equal("Mededeling: U moet eerst de database keuzepakket.mdb nog laden !", message)
        Assert.Equal("", Window.TextBox2.Text)
        Assert.Null(Window.DataGrid1.DataSource)
    End Sub

    <Fact>
    Public Sub QueryWithoutWhereWithDistinctAndOrderBy()
        ChooseFile("openSaveButton")
        Window.CheckBox2.Checked = False
        ' With CheckBox2 off there is no WHERE, so all six pupils come back.
        Assert.Equal(6, Run().Length)
        Assert.Equal("SELECT  * FROM leerlingen", Window.TextBox2.Text)
        Choose(Window.ComboBox1, "profiel")
        Window.CheckBox1.Checked = True
        Window.CheckBox3.Checked = True
        Choose(Window.ComboBox6, "DESC")
        ' DISTINCT on profiel folds the six pupils into four profielen, sorted descending by
        ' position 1.
        Assert.Equal({"NT", "NG", "EM", "CM"}, Run())
        Assert.Equal("SELECT DISTINCT profiel FROM leerlingen ORDER BY 1 DESC", Window.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub QueryWhereOnTextQuotesTheValueAndShowsTheFirstRow()
        ChooseFile("openSaveButton")
        Choose(Window.ComboBox4, "EM")
        Window.CheckBox3.Checked = True
        Choose(Window.ComboBox6, "DESC")
        Assert.Equal({"5|Lotte|EM", "2|Bram|EM"}, Run())
        Assert.Equal("SELECT  * FROM leerlingen WHERE profiel = 'EM' ORDER BY 1 DESC", Window.TextBox2.Text)
        Assert.Equal("5|Lotte|EM|||", TextBoxes())
        ' A typed name with a quote in it is compared as a whole and finds no pupil.
        Choose(Window.ComboBox3, "naam")
        Window.ComboBox4.Text = "D'Artagnan"
        Assert.Empty(Run())
        ' The value goes between quotes exactly as typed.
        Assert.Equal("SELECT  * FROM leerlingen WHERE naam = 'D'Artagnan' ORDER BY 1 DESC", Window.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub QueryOnTheJoinWithStarNamesTheSixColumns()
        ChooseFile("openSaveButton")
        Choose(Window.ComboBox2, Join)
        Choose(Window.ComboBox4, "NT")
        Assert.Equal({"4|Emma|NT|wiskunde|scheikunde|natuurkunde", "6|Sem|NT|wiskunde|scheikunde|natuurkunde"}, Run())
        Assert.Equal("SELECT  id,naam,leerlingen.profiel,vak1,vak2,vak3 FROM " + Join + " WHERE leerlingen.profiel = 'NT'", Window.TextBox2.Text)
        ' The third box stays empty for the join's row, while the three vak boxes fill from the
        ' first row.
        Assert.Equal("4|Emma||wiskunde|scheikunde|natuurkunde", TextBoxes())
        ' A pupil found next, on leerlingen, shows no vak values of the join's row.
        Choose(Window.ComboBox2, "leerlingen")
        Choose(Window.ComboBox4, "EM")
        Run()
        Assert.Equal("2|Bram|EM|||", TextBoxes())
    End Sub
End Class
