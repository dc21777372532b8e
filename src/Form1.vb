Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Main window of the SQL practice tool. The query is built by pasting the texts of the combo boxes
''' together, so every list item and every typed value ends up in the SQL exactly as shown. Because
''' the file uses Option Compare Text, every = between strings in this class ignores case: "ID" in
''' ComboBox3 is treated like "id", and "LEERLINGEN" in ComboBox2 like "leerlingen". Roles of the
''' controls as the code uses them: ComboBox1 is the SELECT list, ComboBox2 the table or join,
''' ComboBox3 and ComboBox4 the WHERE field and value, ComboBox5 and ComboBox6 the ORDER BY position
''' and direction. CheckBox1 is DISTINCT, CheckBox2 is WHERE and CheckBox3 is ORDER BY. TextBox2
''' shows the query text and TextBox3 to TextBox8 show one row.
''' </summary>
Public Class Form1

#Region "Variabelen"
    'De variabele database bevat de in te laden database
    Public database As String
#End Region
#Region "Query uitvoeren na click op de knop 'Voer de query uit'"

    'Query uitvoeren na click op de knop "Voer de query uit"
    'De code in deze sub wordt uitgevoerd zodra op deze knop wordt geklikt
    'We laden naar de datagrid en naar invulvakken. De invulvakken worden in die gevallen waar het mogelijk is en ze TEXT of SELECT, dit zijnde WHERE, ORDER BY en DISTINCT uitzonderd.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'De database moet eerst geladen worden !!
        'De code in de sub wordt slechts uitgevoerd als de te onderzoeken database eerst ndd de knop "Laad de database" werd geladen
        'Dit toont een Messagebox als U nog niet eerst de database Keuzepakket.mdb hebt geladen
        If database = "" Then
            ' The field database is Nothing until Button2_Click stores a path, and in Visual Basic
            ' Nothing = "" is True for strings. This one test therefore covers both "never loaded"
            ' and "empty path". Nothing else in this handler runs in that case, so the grid, the
            ' text boxes and TextBox2 keep what they showed before.
            MsgBox("U moet eerst de database keuzepakket.mdb nog laden !", , "Mededeling")
            'Indien de database geladen is, dan gaat men verder met het uitvoeren van de query
        Else
            'Definiëren van de connectie, selectie query, Watch out, is soms SQL maar soms VB, bv in self.text ! Transformatie naar SQL-string.
            Dim ConnectionString As String
            ' The path from the file dialog is pasted into the connection string unchanged. The
            ' ACE OLEDB 12.0 provider has to be installed on the machine for cn.Open to succeed. A
            ' new OleDbConnection is made on every click, so a different file chosen with Button2
            ' takes effect on the next run without other changes.
            ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + database + ";"
            'Connectie wordt gelegd
            Dim cn As New OleDbConnection(ConnectionString)
            'Variabelen in SQL-taal met inhoud gelijk aan de velden in ComboBox1, respektivelijk ComboBox2 en ComboBox3 om op een simpelere manier de volgende query in elkaar te steken je moet alleen maar deze variabelen gebruiken !!!
            Dim QueryString As String
            ' Distinct stays an empty string when CheckBox1 is off. The query then gets two spaces
            ' after SELECT, which the SQL parser ignores. Example: "SELECT  naam FROM leerlingen"
            ' without DISTINCT and "SELECT DISTINCT naam FROM leerlingen" with it.
            Dim Distinct As String
            Distinct = ""
            If CheckBox1.Checked = True Then Distinct = "DISTINCT"
            'Deze If...Then...Else code duid veldnaam(en) opdat men een WHERE statement wenst (NIET aangevinkt DUS DICHTGEKLAPT of OPEN (standaard) ) of NIET (AANGEVINKT DUS OPEN of in een nieuw venster geopend)
            'Indien men geen WHERE statement wenst, dan wordt geen select uitgevoerd dmv cmbWhere (hij staat TRUE als men "wil" selecteren dmv dit WHERE statement. "false" of NIET opnemen loopt die bepaalde filter dus niet, "hij mag deze dus ook niet uitvoeren !"
            'Indien men wel een WHERE statement wenst, dan wordt het laden van de DataGrid en de Invultextboxen alleen maar mogelijk gemaakt als de gebruiker een WHERE statement opstelt. Wil men geen WHERE statement opstellen dan zou dit ten onrechte wel een "databoundgrid laden en verder de textvelden laden, maar eigenlijk laden we beter niets, tenzij er een WHERE statement wordt opgesteld

            If CheckBox2.Checked = False Then
                ' Without WHERE the query is first built with the ORDER BY part and then replaced
                ' below when CheckBox3 is off. So ComboBox5 and ComboBox6 only count when ORDER BY
                ' is ticked. ComboBox5 holds a column position such as "1" and ComboBox6 holds
                ' "ASC" or "DESC". Example with DISTINCT and ORDER BY on: "SELECT DISTINCT naam
                ' FROM leerlingen ORDER BY 1 DESC".
                QueryString = "SELECT " + Distinct + " " + ComboBox1.Text + " FROM " + ComboBox2.Text + " ORDER BY " + ComboBox5.Text + " " + ComboBox6.Text
                If CheckBox3.Checked = False Then
                    ' Same query without ORDER BY. It is used whenever CheckBox3 is unchecked,
                    ' even though ComboBox5 and ComboBox6 may still hold values.
                    QueryString = "SELECT " + Distinct + " " + ComboBox1.Text + " FROM " + ComboBox2.Text
                End If
                ' The connection is opened here and only closed after Fill. Fill leaves a
                ' connection open if it was already open when it started, so the Close below is
                ' what ends it. This branch makes no text box bindings. TextBox3 to TextBox8 are
                ' hidden by CheckBox2_CheckedChanged while WHERE is off.
                cn.Open()
                Dim dbCommand As OleDbCommand = New OleDbCommand(QueryString, cn)
                dbCommand.CommandType = CommandType.Text
                dbCommand.CommandText = QueryString
                Dim da As New OleDbDataAdapter(dbCommand)
                da.SelectCommand = dbCommand
                ' DataSetNaam Définieren
                Dim ds As New DataSet  'DataSet is in een virtuele ruimte, die NIET bewaard wordt indien de applicatie gesloten wordt
                ds.Clear()
                ' The result table is named "resultaat" in the DataSet. The binding paths in the
                ' WHERE branch use this same name, so both must change together.
                Try
                    da.Fill(ds, "resultaat")         ' DataSet laden
                Finally
                    'Connection terug afsluiten, ook als de query faalt
                    cn.Close()
                End Try
                ' The grid gets the DataTable itself. Table 0 is the only table in this new
                ' DataSet, so it is the one just filled.
                DataGrid1.DataSource = ds.Tables(0)
                ' Clicking a column header sorts only the rows already in the grid. No new query
                ' is sent, and TextBox2 still shows the SQL as it was run.
                DataGrid1.AllowSorting = True
                'Laden van de querystring in de tekstvakje
                TextBox2.Text = QueryString
            Else
                ' The value of ComboBox4 goes to the database as the parameter ?, not pasted into
                ' the SQL, so a quote in a value stays part of it. TextBox2 shows the value in the
                ' place of ?: only for the field id without quotes, as a number, for every other
                ' field between single quotes. Examples: "WHERE id = 3" against "WHERE naam = 'x'"
                ' or "WHERE vak1 = 'wiskunde'". This id test comes first, so with the join and "*"
                ' a WHERE on id keeps the "*" and skips the explicit column list below.
                Dim Waarde As String = ComboBox4.Text
                Dim Getoond As String = "'" + Waarde + "'"
                If ComboBox3.Text = "id" Then
                    Getoond = Waarde
                    If CheckBox3.Checked = True Then
                        ' ComboBox4 holds the id value here. When ComboBox3 is "id", ComboBox4 was
                        ' filled from "Select id From leerlingen" in
                        ' ComboBox3_SelectedIndexChanged, so its text is a number that is shown
                        ' unquoted.
                        QueryString = "SELECT " + Distinct + " " + ComboBox1.Text + " FROM " + ComboBox2.Text + " WHERE " + ComboBox3.Text + " = ? ORDER BY " + ComboBox5.Text + " " + ComboBox6.Text
                    End If
                    If CheckBox3.Checked = False Then
                        QueryString = "SELECT " + Distinct + " " + ComboBox1.Text + " FROM " + ComboBox2.Text + " WHERE " + ComboBox3.Text + " = ?"
                    End If
                Else
                    ' This long join text appears as a literal in many places in this class. Every
                    ' copy must match the item added to ComboBox2 in Button2_Click, apart from
                    ' case. A copy that differs makes that comparison fail silently, and the query
                    ' then takes the general branch below.
                    If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "*" Then
                        If CheckBox3.Checked = True Then
                            ' With the join and "*", the six columns are listed by name and
                            ' profiel is taken as leerlingen.profiel. Shown as: "SELECT
                            ' id,naam,leerlingen.profiel,vak1,vak2,vak3 FROM (leerlingen INNER
                            ' JOIN profielen ON leerlingen.profiel = profielen.profiel) WHERE
                            ' leerlingen.profiel = 'CM' ORDER BY 1 ASC".
                            QueryString = "SELECT " + Distinct + " id,naam,leerlingen.profiel,vak1,vak2,vak3 FROM " + ComboBox2.Text + " WHERE " + ComboBox3.Text + " = ? ORDER BY " + ComboBox5.Text + " " + ComboBox6.Text
                        End If
                        If CheckBox3.Checked = False Then
                            QueryString = "SELECT " + Distinct + " id,naam,leerlingen.profiel,vak1,vak2,vak3 FROM " + ComboBox2.Text + " WHERE " + ComboBox3.Text + " = ?"
                        End If
                    Else
                        ' This is the general case for any other table, SELECT list or WHERE
                        ' field. ComboBox1 is used as typed and the value is shown quoted.
                        ' Example: "SELECT  profiel,vak2 FROM profielen WHERE vak2 = 'economie'".
                        If CheckBox3.Checked = True Then
                            QueryString = "SELECT " + Distinct + " " + ComboBox1.Text + " FROM " + ComboBox2.Text + " WHERE " + ComboBox3.Text + " = ? ORDER BY " + ComboBox5.Text + " " + ComboBox6.Text
                        End If
                        If CheckBox3.Checked = False Then
                            QueryString = "SELECT " + Distinct + " " + ComboBox1.Text + " FROM " + ComboBox2.Text + " WHERE " + ComboBox3.Text + " = ?"
                        End If
                    End If
                End If

                'Door de volgende code kan men kiezen in de ComboBox 3 naargelang welke tafel hij staat. Is dit de tafel leerlingen dan is het inhoudelijk logischer dat men kiest voor id, naam en profiel
                If ComboBox2.Text = "leerlingen" Then
                    ComboBox3.Items.Clear()
                    ComboBox3.Items.Add("id")
                    ComboBox3.Items.Add("naam")
                    ComboBox3.Items.Add("profiel")
                    'Standaardinvulling van ComboBox3 indien leeg
                    If ComboBox3.Text = "" Then
                        ComboBox3.Text = "profiel"
                    End If
                    'Idem voor ORDER BY gedeelte
                    If ComboBox5.Text = "" Then
                        ' "1" means ordering by the first column of the SELECT list. It is only
                        ' set when ComboBox5 is empty.
                        ComboBox5.Text = "1"
                    End If
                End If

                'Door de volgende code kan men kiezen in de ComboBox 3 naargelang welke tafel hij staat. Is dit de tafel profielen dan is het inhoudelijk logischer dat men kiest voor profiel, vak1, vak2 en vak3
                If ComboBox2.Text = "profielen" Then
                    ' For profielen only profiel, vak1, vak2 and vak3 are offered as WHERE fields.
                    ' These are the column names that ComboBox2_SelectedIndexChanged offers for
                    ' that table.
                    ComboBox3.Items.Clear()
                    ComboBox3.Items.Add("profiel")
                    ComboBox3.Items.Add("vak1")
                    ComboBox3.Items.Add("vak2")
                    ComboBox3.Items.Add("vak3")
                    'Standaardinvulling van ComboBox3 indien leeg
                    If ComboBox3.Text = "" Then
                        ComboBox3.Text = "profiel"
                    End If
                    'Idem voor ORDER BY gedeelte
                    If ComboBox5.Text = "" Then
                        ComboBox5.Text = "1"
                    End If
                End If

                'Door de volgende code kan men kiezen in de ComboBox 3 naargelang welke tafel hij staat. Is dit de koppeling van de tafels profielen EN leerlingen dan is het inhoudelijk logischer dat men kiest voor id, naam en profiel, vak1, vak2 en vak3
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
                    ' For the join, the profiel field is offered in its qualified form
                    ' leerlingen.profiel. The other five names are offered without a table prefix.
                    ComboBox3.Items.Clear()
                    ComboBox3.Items.Add("id")
                    ComboBox3.Items.Add("naam")
                    ComboBox3.Items.Add("leerlingen.profiel")
                    ComboBox3.Items.Add("vak1")
                    ComboBox3.Items.Add("vak2")
                    ComboBox3.Items.Add("vak3")
                    'Standaardinvulling van ComboBox3 indien leeg
                    If ComboBox3.Text = "" Then
                        ComboBox3.Text = "leerlingen.profiel"
                    End If
                    'Idem voor ORDER BY gedeelte
                    If ComboBox5.Text = "" Then
                        ComboBox5.Text = "1"
                    End If
                End If

                ' The same connection object is reused. In this branch it was not opened before,
                ' so this is its first Open in this click.
                cn.Open()
                Dim dbCommand2 As OleDbCommand = New OleDbCommand(QueryString, cn)
                dbCommand2.CommandType = CommandType.Text
                dbCommand2.CommandText = QueryString
                dbCommand2.Parameters.AddWithValue("?", Waarde)
                Dim da2 As New OleDbDataAdapter(dbCommand2)
                da2.SelectCommand = dbCommand2
                ' DataSetNaam Définieren
                Dim ds2 As New DataSet  'DataSet is in een virtuele ruimte, die NIET bewaard wordt indien de applicatie gesloten wordt
                ds2.Clear()
                ' The same table name "resultaat" as in the branch without WHERE. Every
                ' "resultaat.<column>" path below depends on it.
                Try
                    da2.Fill(ds2, "resultaat")         ' DataSet laden
                Finally
                    'Connection terug afsluiten, ook als de query faalt
                    cn.Close()
                End Try
                ' The grid gets ds2.Tables(0) while the text boxes below are bound to ds2 with the
                ' path "resultaat". All the text boxes share that one path, so they show the same
                ' row as each other.
                DataGrid1.DataSource = ds2.Tables(0)
                DataGrid1.AllowSorting = True

                'Koppelen van de invulvakken aan de resultaten
                Dim integer1 As Integer
                Dim integer2 As Integer
                ' These flags are locals and start False on every click. They record which field
                ' names ComboBox3 offers, and that list is used as the list of columns the query
                ' returns.
                Dim xid As Boolean
                Dim xnaam As Boolean
                Dim xprofiel As Boolean
                Dim xvak1 As Boolean
                Dim xvak2 As Boolean
                Dim xvak3 As Boolean

                ' integer1 is read after ComboBox3 was refilled above, so it counts the fields of
                ' the current table. That is 3 for leerlingen and 4 for profielen.
                integer1 = ComboBox3.Items.Count
                ' This block runs only for leerlingen with "*" or with all three columns named.
                ' For this table ComboBox3 only ever holds id, naam and profiel, so the vak flags
                ' stay False here.
                If (ComboBox2.Text = "leerlingen" And (ComboBox1.Text = "*" Or ComboBox1.Text = "id,naam,profiel")) Then
                    For integer2 = 0 To integer1 - 1
                        If ComboBox3.Items(integer2) = "id" Then
                            xid = True
                        End If
                        If ComboBox3.Items(integer2) = "naam" Then
                            xnaam = True
                        End If
                        If ComboBox3.Items(integer2) = "profiel" Then
                            xprofiel = True
                        End If
                        If ComboBox3.Items(integer2) = "vak1" Then
                            xvak1 = True
                        End If
                        If ComboBox3.Items(integer2) = "vak2" Then
                            xvak2 = True
                        End If
                        If ComboBox3.Items(integer2) = "vak3" Then
                            xvak3 = True
                        End If
                    Next integer2

                    ' As for profielen, Text is emptied on all six boxes first, so the vak values of
                    ' an earlier join run do not stay on screen beside this pupil.
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    ' All six bindings are removed before new ones are added. A second binding on
                    ' the same "Text" property of a control makes DataBindings.Add throw. Removing
                    ' all six also detaches the boxes from the DataSet of an earlier run.
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()

                    If xid = True Then
                        ' The path "resultaat.id" is made of the table name given to Fill and a
                        ' column name. It names a column of the result in ds2, not a field of the
                        ' database table.
                        TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    End If
                    If xnaam = True Then
                        TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    End If
                    If xprofiel = True Then
                        TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    End If

                End If

                ' Only the box for the one selected column gets a new binding. TextBox6 to
                ' TextBox8 are not touched in this group of leerlingen blocks.
                If ComboBox2.Text = "leerlingen" And ComboBox1.Text = "id" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox3.DataBindings.Clear()
                    ' Example: "SELECT  id FROM leerlingen WHERE profiel = 'CM'" returns a single
                    ' column id, so only TextBox3 can be bound.
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                End If


                ' Same pattern for naam alone. It goes to TextBox4, the second row of the layout.
                If ComboBox2.Text = "leerlingen" And ComboBox1.Text = "naam" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox4.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                End If

                ' Same pattern for profiel alone. It goes to TextBox5, the third row.
                If ComboBox2.Text = "leerlingen" And ComboBox1.Text = "profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox5.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If


                ' Two columns are selected, so two boxes get bindings and TextBox4 stays empty.
                ' TextBox4 has no naam column to show here.
                If ComboBox2.Text = "leerlingen" And ComboBox1.Text = "id,profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                ' The binding placed on TextBox4 first is removed again by the Clear calls below.
                ' What remains is TextBox3 on id and TextBox4 on naam.
                If ComboBox2.Text = "leerlingen" And ComboBox1.Text = "id,naam" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox4.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                End If


                ' As above, the first TextBox5 binding is cleared again. The end state is TextBox4
                ' on naam and TextBox5 on profiel.
                If ComboBox2.Text = "leerlingen" And ComboBox1.Text = "naam,profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox5.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                ' The flags are set from the profielen field list, so only xprofiel and xvak1 to
                ' xvak3 can become True here. Only one of the flag loops runs per click, because
                ' the two conditions test different values of ComboBox2.
                If ComboBox2.Text = "profielen" And (ComboBox1.Text = "*" Or ComboBox1.Text = "profiel,vak1,vak2,vak3") Then
                    For integer2 = 0 To integer1 - 1
                        If ComboBox3.Items(integer2) = "id" Then
                            xid = True
                        End If
                        If ComboBox3.Items(integer2) = "naam" Then
                            xnaam = True
                        End If
                        If ComboBox3.Items(integer2) = "profiel" Then
                            xprofiel = True
                        End If
                        If ComboBox3.Items(integer2) = "vak1" Then
                            xvak1 = True
                        End If
                        If ComboBox3.Items(integer2) = "vak2" Then
                            xvak2 = True
                        End If
                        If ComboBox3.Items(integer2) = "vak3" Then
                            xvak3 = True
                        End If
                    Next integer2
                    ' Text is emptied on all six boxes, including TextBox3 and TextBox4 that
                    ' profielen never fills. Values from an earlier leerlingen run do not stay on
                    ' screen.
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    If xid = True Then
                        TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    End If
                    If xnaam = True Then
                        TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    End If
                    If xprofiel = True Then
                        TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    End If
                    If xvak1 = True Then
                        TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    End If
                    If xvak2 = True Then
                        TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    End If
                    If xvak3 = True Then
                        TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                    End If
                End If

                ' The profielen blocks below each handle one exact ComboBox1 text from the list
                ' built in ComboBox2_SelectedIndexChanged. A text that is typed by hand or in a
                ' different order, such as "vak2,vak1", matches no block. The boxes then keep
                ' their previous content and bindings.
                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    ' profiel alone for profielen goes to TextBox5, the same box that leerlingen
                    ' uses for profiel.
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                ' Each subject column has a fixed box: vak1 goes to TextBox6, vak2 to TextBox7 and
                ' vak3 to TextBox8. This holds for both profielen and the join.
                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' Example: "SELECT  profiel,vak1 FROM profielen WHERE profiel = 'NT'" returns the
                ' columns profiel and vak1. They fill TextBox5 and TextBox6, and the other four
                ' boxes stay empty.
                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' Two subject columns without profiel, so TextBox5 stays unbound and only TextBox6
                ' and TextBox7 show values.
                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' The three-column lists follow the same rule: one box per selected column and
                ' nothing for the rest.
                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If


                If ComboBox2.Text = "profielen" And ComboBox1.Text = "profiel,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' All three subjects but no profiel column, so TextBox6 to TextBox8 are bound and
                ' TextBox5 is not.
                If ComboBox2.Text = "profielen" And ComboBox1.Text = "vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' The full six-column list of the join. The result column for leerlingen.profiel
                ' is bound through the path "resultaat.profiel".
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    'Inhoud en bindings weghalen van textboxen
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")

                End If

                ' The join with "*" is sent as the same six-column list, through the rewrite in
                ' the query part above. Unlike the block before it, this one leaves TextBox5
                ' without a binding.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "*" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If


                ' The join blocks from here on follow ComboBox1 texts one by one in the order they
                ' are added in ComboBox2_SelectedIndexChanged. Single columns come first, then
                ' pairs, then triples and so on.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                End If

                ' The column naam of the join result goes to TextBox4, the same box as for the
                ' table leerlingen.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                End If

                ' In the SELECT list the profiel column is written as leerlingen.profiel. The
                ' binding still uses the column name profiel in the path "resultaat.profiel".
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                ' Single subject columns of the join go to the same boxes as for profielen:
                ' TextBox6, TextBox7 and TextBox8.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' The two-column join lists start here. Each block binds exactly the two boxes of
                ' its columns after clearing all six.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                ' Example: "SELECT  id,vak1 FROM (leerlingen INNER JOIN profielen ON
                ' leerlingen.profiel = profielen.profiel) WHERE vak1 = 'wiskunde'" returns id and
                ' vak1. They fill TextBox3 and TextBox6.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' Both columns come from leerlingen even though the FROM part is the join. Each
                ' row of the result is still one joined row.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' A profiel column plus one subject column. The subject box depends on the vak
                ' number: vak1 goes to TextBox6, vak2 to TextBox7 and vak3 to TextBox8.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' The three-column join lists start here. The rule stays the same: clear all six
                ' boxes, then bind one box per selected column.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' Example: "SELECT  id,leerlingen.profiel,vak1 FROM (...) WHERE leerlingen.profiel
                ' = 'EM'" binds TextBox3, TextBox5 and TextBox6. TextBox4, TextBox7 and TextBox8
                ' stay empty.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If


                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' The four-column join lists start here. Two of the six boxes stay empty in each
                ' block.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak1" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "leerlingen.profiel,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                ' The five-column join lists. Each leaves exactly one box unbound: the one whose
                ' column is missing from the text in ComboBox1.
                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak2" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,leerlingen.profiel,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,naam,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "id,leerlingen.profiel,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox3.DataBindings.Add("Text", ds2, "resultaat.id")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If

                If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" And ComboBox1.Text = "naam,leerlingen.profiel,vak1,vak2,vak3" Then
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    TextBox3.DataBindings.Clear()
                    TextBox4.DataBindings.Clear()
                    TextBox5.DataBindings.Clear()
                    TextBox6.DataBindings.Clear()
                    TextBox7.DataBindings.Clear()
                    TextBox8.DataBindings.Clear()
                    TextBox4.DataBindings.Add("Text", ds2, "resultaat.naam")
                    TextBox5.DataBindings.Add("Text", ds2, "resultaat.profiel")
                    TextBox6.DataBindings.Add("Text", ds2, "resultaat.vak1")
                    TextBox7.DataBindings.Add("Text", ds2, "resultaat.vak2")
                    TextBox8.DataBindings.Add("Text", ds2, "resultaat.vak3")
                End If
                ' The query text is shown last, after the grid and the bindings are set. It is
                ' the string that was sent to the database, with the value in the place of ?.
                TextBox2.Text = QueryString.Replace(" = ?", " = " + Getoond)
            End If
            'Einde van het laden van de data
        End If
    End Sub

#End Region
#Region "Definiëring mogelijke waarden in de invulvakken"

    'Vernieuwen van de Combo's bij de keuze van combobox1, enkel de waarden in comboboxen 3 en 4 mogelijk maken. Mogelijke waarden (anders had men kunnen kiezen tussen alle velden of ss wilt) 
    'N.B. Hierbij is er geen mogelijkheid om de volgende keuzes verder te verfijnen. SELECT id,naam,... en WHERE naam LIKE '%st'
    'Indien wel een samengestelde WHERE naar keuze, dan is bovenstaande combobox3 niet meer van toepassing
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        'Op tafel leerlingen : indien men 's wil selecteren of alles SELECT * dan kan men kiezen uit 2, 4 of alle velden voor leerlingen
        If (ComboBox1.Text = "*" Or ComboBox1.Text = "id,naam,profiel") And ComboBox2.Text = "leerlingen" Then
            ' The number of entries in ComboBox5 equals the number of columns in the SELECT list,
            ' so ORDER BY can only name a position that exists. leerlingen with "*" has 3 columns:
            ' id, naam and profiel. Unlike most blocks below, this one keeps an ORDER BY position
            ' already chosen and only fills in "1" when the field is empty.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            'StandaardInvulling
            If ComboBox5.Text = "" Then
                ComboBox5.Text = "1"
            End If
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1, 2 of 3 velden waarop ORDER BY kan gebeuren
        If (ComboBox1.Text = "id" Or ComboBox1.Text = "naam" Or ComboBox1.Text = "profiel") And ComboBox2.Text = "leerlingen" Then
            ' One column selected, so only position 1 exists and it is always set.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1, 2 of 3 velden waarop ORDER BY kan gebeuren
        If (ComboBox1.Text = "id,naam" Or ComboBox1.Text = "id,profiel" Or ComboBox1.Text = "naam,profiel") And ComboBox2.Text = "leerlingen" Then
            ' Two columns selected, so positions 1 and 2 are offered. The chosen position goes
            ' back to 1 on every change of ComboBox1.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel profielen : indien men 's wil selecteren of alles SELECT * dan kan men kiezen uit 3, 4 of alle velden voor leerlingen
        If (ComboBox1.Text = "*" Or ComboBox1.Text = "profiel,vak1,vak2,vak3") And ComboBox2.Text = "profielen" Then
            ' profielen with "*" or with all four columns named has the four columns profiel,
            ' vak1, vak2 and vak3.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor 1 veld kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren
        If (ComboBox1.Text = "profiel" Or ComboBox1.Text = "vak1" Or ComboBox1.Text = "vak2" Or ComboBox1.Text = "vak3") And ComboBox2.Text = "profielen" Then
            ' A single profielen column gives only position 1.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1, 2 of 3 velden waarop ORDER BY kan gebeuren
        If (ComboBox1.Text = "profiel,vak1" Or ComboBox1.Text = "profiel,vak2" Or ComboBox1.Text = "profiel,vak3") And ComboBox2.Text = "profielen" Then
            ' Pairs that contain profiel, such as "profiel,vak2", have two positions.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1, 2 of 3 velden waarop ORDER BY kan gebeuren
        If (ComboBox1.Text = "vak1,vak2" Or ComboBox1.Text = "vak1,vak3" Or ComboBox1.Text = "vak2,vak3") And ComboBox2.Text = "profielen" Then
            ' Pairs of subject columns also have two positions. Example: "vak1,vak3" gives 1 for
            ' vak1 and 2 for vak3.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1, 2 of 3 velden waarop ORDER BY kan gebeuren
        If (ComboBox1.Text = "profiel,vak1,vak2" Or ComboBox1.Text = "profiel,vak1,vak3" Or ComboBox1.Text = "profiel,vak2,vak3" Or ComboBox1.Text = "vak1,vak2,vak3") And ComboBox2.Text = "profielen" Then
            ' Three-column profielen lists give positions 1 to 3.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men 's wil selecteren of alles SELECT * dan kan men kiezen uit 6, 4 of alle velden voor leerlingen bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "*" Or ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' The join with "*" is sent as six named columns, see the query part of Button1_Click,
            ' so six positions are offered.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            ComboBox5.Items.Add("5")
            ComboBox5.Items.Add("6")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id" Or ComboBox1.Text = "naam" Or ComboBox1.Text = "leerlingen.profiel") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' One join column gives one position. This holds for id, naam and leerlingen.profiel.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "vak1" Or ComboBox1.Text = "vak2" Or ComboBox1.Text = "vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' A single subject column of the join also gives one position.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,naam" Or ComboBox1.Text = "id,leerlingen.profiel" Or ComboBox1.Text = "id,vak1") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' The blocks for two-column join lists are split over several conditions. Each
            ' condition gives the same list of 1 and 2.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,vak2" Or ComboBox1.Text = "id,vak3" Or ComboBox1.Text = "naam,leerlingen.profiel") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "naam,vak1" Or ComboBox1.Text = "naam,vak2" Or ComboBox1.Text = "naam,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "leerlingen.profiel,vak1" Or ComboBox1.Text = "leerlingen.profiel,vak2" Or ComboBox1.Text = "leerlingen.profiel,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "vak1,vak2" Or ComboBox1.Text = "vak1,vak3" Or ComboBox1.Text = "vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,naam,leerlingen.profiel" Or ComboBox1.Text = "id,naam,vak1" Or ComboBox1.Text = "id,naam,vak2" Or ComboBox1.Text = "id,naam,vak3" Or ComboBox1.Text = "naam,leerlingen.profiel,vak1" Or ComboBox1.Text = "naam,leerlingen.profiel,vak2" Or ComboBox1.Text = "naam,leerlingen.profiel,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' Three-column join lists give positions 1 to 3.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,leerlingen.profiel,vak1" Or ComboBox1.Text = "id,leerlingen.profiel,vak2" Or ComboBox1.Text = "id,leerlingen.profiel,vak3" Or ComboBox1.Text = "naam,vak1,vak2" Or ComboBox1.Text = "naam,vak1,vak3" Or ComboBox1.Text = "naam,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,vak1,vak2" Or ComboBox1.Text = "id,vak2,vak3" Or ComboBox1.Text = "id,vak1,vak3" Or ComboBox1.Text = "vak1,vak2,vak3" Or ComboBox1.Text = "leerlingen.profiel,vak1,vak2" Or ComboBox1.Text = "leerlingen.profiel,vak1,vak3" Or ComboBox1.Text = "leerlingen.profiel,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' More three-column join lists, again with positions 1 to 3.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        ' Four-column join lists give positions 1 to 4.
        If (ComboBox1.Text = "id,naam,leerlingen.profiel,vak1" Or ComboBox1.Text = "id,naam,leerlingen.profiel,vak2" Or ComboBox1.Text = "id,naam,leerlingen.profiel,vak3" Or ComboBox1.Text = "id,naam,vak1,vak2" Or ComboBox1.Text = "id,naam,vak1,vak3" Or ComboBox1.Text = "id,naam,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,leerlingen.profiel,vak1,vak2" Or ComboBox1.Text = "id,leerlingen.profiel,vak1,vak3" Or ComboBox1.Text = "id,leerlingen.profiel,vak2,vak3" Or ComboBox1.Text = "naam,leerlingen.profiel,vak1,vak2" Or ComboBox1.Text = "naam,leerlingen.profiel,vak1,vak3" Or ComboBox1.Text = "naam,leerlingen.profiel,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' More four-column join lists, again with positions 1 to 4.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,vak1,vak2,vak3" Or ComboBox1.Text = "naam,vak1,vak2,vak3" Or ComboBox1.Text = "leerlingen.profiel,vak1,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' The last four-column join lists, with positions 1 to 4.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak2" Or ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak3" Or ComboBox1.Text = "id,naam,leerlingen.profiel,vak2,vak3" Or ComboBox1.Text = "id,leerlingen.profiel,vak1,vak2,vak3") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' Five-column join lists give positions 1 to 5.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            ComboBox5.Items.Add("5")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "naam,leerlingen.profiel,vak1,vak2,vak3" Or ComboBox1.Text = "id,naam,vak1,vak2,vak3" Or ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak2") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' More five-column join lists. Any text that also matched the block above ends up with
            ' the same five positions.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            ComboBox5.Items.Add("5")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If

        'Op tafel leerlingen : indien men voor gedeeltelijk vrij veel velden waarden kiest dan kan men kiezen uit 1 velden waarop ORDER BY kan gebeuren bij de koppeling leerlingen - profielen
        If (ComboBox1.Text = "id,naam,leerlingen.profiel,vak1,vak2,vak3" Or ComboBox1.Text = "*") And ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            ' The full join list and "*" are tested again here. The result is the same six
            ' positions as the block near the top of this handler.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Items.Add("2")
            ComboBox5.Items.Add("3")
            ComboBox5.Items.Add("4")
            ComboBox5.Items.Add("5")
            ComboBox5.Items.Add("6")
            'StandaardInvulling
            ComboBox5.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Clears the lists that the designer fills in for ComboBox1 and ComboBox2, such as
    ''' "leerlingen,profielen" and "distinct(vak1)". After this the lists only contain what
    ''' Button2_Click and ComboBox2_SelectedIndexChanged put in, which happens only after a database
    ''' is chosen. ComboBox6 keeps its designer items ASC and DESC.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'On Form1 Load wordt de combolijst combobox1 gereinitialiseerd
        ComboBox1.Items.Clear()
        ComboBox1.Text = ""
        ComboBox2.Items.Clear()
        ComboBox2.Text = ""
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
    End Sub
#End Region
#Region "Combobox definities"

    'Bij wijziging van het tekstveld van de combobox selecteert men EERST de velden die mogelijk zijn in combobox 4
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        'Weergave achterabd van de velden id en naam die in de slectiedozen van combobox4 moeten worden weegegeven afhangend van combobox3 in de tablel leerlingen, Quadruple code
        If ComboBox3.Text = "id" Then
            'Definiëren van de connectie
            Dim ConnectionString2 As String
            ' Precondition: database must hold the path of a database file, because this handler
            ' does not test it. ComboBox3 only gets items in ComboBox2_SelectedIndexChanged, and
            ' ComboBox2 only gets items in Button2_Click after a file is chosen.
            ConnectionString2 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + database + ";"
            'Connectie wordt gelegd
            Dim cn2 As New OleDbConnection(ConnectionString2)
            'In var qs2 wordt de un SQL integreert met VBA
            Dim qs2 As String
            ' The list of possible id values is read from the database on every change to "id". It
            ' reflects the rows present at that moment.
            qs2 = "Select id From leerlingen"
            'Open connectie
            cn2.Open()
            'Actie definiëring
            Dim dbCommand3 As OleDbCommand = New OleDbCommand(qs2, cn2)
            'Definiëring stuk code dat de actie bepaald. Hier wordt data uit de DB opgezocht.
            dbCommand3.CommandType = CommandType.Text
            'Data CommandText wordt gelijkgesteld aan qs2, opdat deze data zouden binden in het CommandObject zodat deze kunnen worden getoond als het object geladen wordt.
            dbCommand3.CommandText = qs2
            'Dataadapter kan worden gebruikt om data op te halen
            Dim da3 As New OleDbDataAdapter(dbCommand3)
            'Command selection
            da3.SelectCommand = dbCommand3
            ' DataSetNaam Définieren DataSet is in een virtuele ruimte, die NIET bewaard wordt indien de applicatie gesloten wordt
            Dim ds3 As New DataSet
            ' ds3 is new here, so it has no data before this Clear. The table gets the name
            ' "leerlingen", and the DataSource below takes the table by that name.
            ds3.Clear()
            'Conversie van data uit de DDBB in de DataSet datatype
            Try
                da3.Fill(ds3, "leerlingen") ' DataSet laden
            Finally
                'Code afsluiten, ook als de query faalt
                cn2.Close()
            End Try
            'Aanpassingen van Combobox4 base on criteria voor Combobox3
            ComboBox4.DataSource = ds3.Tables("leerlingen")
            'Laadt alle id's van de tafel leerlingen
            ComboBox4.DisplayMember = "id"
        End If
        'Wanneer combobox 3 naam wordt, dan kan in combobox 4 enkel de naam's gekozen worden. Deze code is hetzelfde als diegene van tijdens de aanpassing van de zichtbare velden van combobx 3 die er aan verwant zijn
        If ComboBox3.Text = "naam" Then
            'Definiëring van de connectie
            Dim ConnectionString3 As String
            ConnectionString3 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + database + ";"
            'Connectie wordt gelegd
            Dim cn3 As New OleDbConnection(ConnectionString3)
            'In var qs3 wordt de un SQL integreert met VBA
            Dim qs3 As String
            ' Same as the id case, but it loads the names from leerlingen into ComboBox4.
            qs3 = "Select naam From leerlingen"
            'Open connectie
            cn3.Open()
            'Actie definiëring
            Dim dbCommand4 As OleDbCommand = New OleDbCommand(qs3, cn3)
            'Definiëring stuk code dat de actie bepaald. Hier wordt data uit de DB opgezocht.
            dbCommand4.CommandType = CommandType.Text
            'Data CommandText wordt gelijkgesteld aan qs3, opdat deze data zouden binden in het CommandObject zodat deze kunnen worden getoond als het object geladen wordt.
            dbCommand4.CommandText = qs3
            'Dataadapter kan worden gebruikt om data op te halen
            Dim da4 As New OleDbDataAdapter(dbCommand4)
            'Command selection
            da4.SelectCommand = dbCommand4
            ' DataSetNaam Définieren DataSet is in een virtuele ruimte, die NIET bewaard wordt indien de applicatie gesloten wordt
            Dim ds4 As New DataSet
            ' The table name "leerlingen" again has to match the name that the DataSource below
            ' takes from ds4.
            ds4.Clear()
            'Conversie van data uit de DDBB in de DataSet datatype
            Try
                da4.Fill(ds4, "leerlingen") ' DataSet laden
            Finally
                'Code afsluiten, ook als de query faalt
                cn3.Close()
            End Try
            'Aanpassingen van Combobox4 base on criteria voor Combobox4
            ComboBox4.DataSource = ds4.Tables("leerlingen")
            'Laadt alle naam's van de tafel leerlingen
            ComboBox4.DisplayMember = "naam"
        End If
        'Wanneer combobox 3 profiel wordt, dan kan in combobox 4 enkel de profielen CM, EM, NG en NT gekozen worden.
        If ComboBox3.Text = "profiel" Then
            'Datasource bij verandering leegmaken opd een profiel niet 2 maal verschijnt. Na een verandering datasource bij gekozen wissel NIET leeglaten is fout, dan zouden er soms maar half de already verletzte gegevens opduiken
            ComboBox4.DataSource = Nothing
            'OPM een fout bij het data binden als datasource is dat men die NIET leegmaakt
            'Leegmaken combobox 4 for purge
            ComboBox4.Items.Clear()
            'Toevoegen van mogelijke waarden
            ComboBox4.Items.Add("CM")
            ' The profile values are fixed in the code and not read from the database. A new
            ' profile in the data only appears here after it is added to this list. The same list
            ' is repeated for leerlingen.profiel below.
            ComboBox4.Items.Add("EM")
            ComboBox4.Items.Add("NG")
            ComboBox4.Items.Add("NT")
            'Inhoud laden
            ComboBox4.Text = "CM"
        End If
        'Wanneer combobox 3 leerlingen.profiel wordt, dan kan in combobox 4 enkel de profielen CM, EM, NG en NT gekozen worden. Terug een klone van vroeger
        If ComboBox3.Text = "leerlingen.profiel" Then
            'Datasource bij verandering leegmaken opd een profiel niet 2 maal verschijnt. Na een verandering datasource bij gekozen wissel NIET leeglaten is fout, dan zouden er soms maar half de already verletzte gegevens opduiken
            ComboBox4.DataSource = Nothing
            'OPM een fout bij het data binden als datasource is dat men die NIET leegmaakt
            'Leegmaken combobox 4 for purge
            ComboBox4.Items.Clear()
            'Toevoegen van mogelijke waarden
            ComboBox4.Items.Add("CM")
            ' The same four values for the qualified field name leerlingen.profiel, which the join
            ' offers in ComboBox3.
            ComboBox4.Items.Add("EM")
            ComboBox4.Items.Add("NG")
            ComboBox4.Items.Add("NT")
            'Inhoud laden
            ComboBox4.Text = "CM"
        End If
        'Wanneer combobox 3 vak1 wordt, dan kan in combobox 4 enkel wiskunde gekozen worden.
        If ComboBox3.Text = "vak1" Then
            ' DataSource has to be set to Nothing first. While a ComboBox has a DataSource,
            ' Items.Clear and Items.Add throw. The id and naam cases above leave a DataSource set.
            ComboBox4.DataSource = Nothing
            ComboBox4.Items.Clear()
            ComboBox4.Items.Add("wiskunde")
            ComboBox4.Text = "wiskunde"
        End If
        'Wanneer combobox 3 vak2 wordt, dan kan in combobox 4 enkel geschiedenis, economie en scheikunde gekozen worden.
        If ComboBox3.Text = "vak2" Then
            ' Fixed list of values for vak2. The first entry, geschiedenis, is shown as the
            ' default.
            ComboBox4.DataSource = Nothing
            ComboBox4.Items.Clear()
            ComboBox4.Items.Add("geschiedenis")
            ComboBox4.Items.Add("economie")
            ComboBox4.Items.Add("scheikunde")
            ComboBox4.Text = "geschiedenis"
        End If
        'Wanneer combobox 3 vak3 wordt, dan kan in combobox 4 enkel tekenen, aardrijkskunde, biologie en natuurkunde gekozen worden.
        If ComboBox3.Text = "vak3" Then
            ' Fixed list of values for vak3. The default shown is natuurkunde, the last entry, not
            ' the first.
            ComboBox4.DataSource = Nothing
            ComboBox4.Items.Clear()
            ComboBox4.Items.Add("tekenen")
            ComboBox4.Items.Add("aardrijkskunde")
            ComboBox4.Items.Add("biologie")
            ComboBox4.Items.Add("natuurkunde")
            ComboBox4.Text = "natuurkunde"
        End If
    End Sub

    'Selectie van database om te laden na click op "Laad de database"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'De Filter wordt gezet voor het open van een dialoog
        OpenFileDialog1.Filter = "Access 2007-2015 (*.accdb)|*accdb"
        'Openen van een opend
        If OpenFileDialog1.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
            'Global variable database gevuld met database
            database = OpenFileDialog1.FileName
        Else
            ' On Cancel the method stops before anything changes. An earlier path in database
            ' stays in use and the combo lists keep their content.
            Exit Sub
        End If
        'De combo-items worden vastgelegd bij het laden van de database
        ComboBox2.Items.Clear()
        ' These three texts are the only tables Button1_Click knows. The third must stay identical
        ' to the join literal compared throughout Button1_Click and
        ' ComboBox1_SelectedIndexChanged.
        ComboBox2.Items.Add("leerlingen")
        ComboBox2.Items.Add("profielen")
        ComboBox2.Items.Add("(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)")
        'Default value om ambioguiteit weg te nemen
        ComboBox2.Text = "leerlingen"
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    'Hij moet dan zijn text overnemen van combobox 4 indien de condities vervuld zijn.
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        'Bij een profiel wordt de gekozen waarde als tekst overgenomen
        If ComboBox3.Text = "profiel" Then
            ' The copy is only made for the field "profiel". For leerlingen.profiel and the vak
            ' fields the text of ComboBox4 is left as the control itself sets it.
            ComboBox4.Text = ComboBox4.SelectedItem
        End If
    End Sub

    'Als men geen database selecteert maar wel een ander profiel, dan volgt de verdeling van de QueryWaarden naargelang de keuze van de gebruiker van de database.
    'Men kan dan gaan kiezen tussen de verschillende tafels enerzijds en ook mogelijk relaties tussen de tabellen anderzijds (bv via een inner join)
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' Setting ComboBox1.Text and ComboBox3.Text below selects a list item. This raises
        ' ComboBox1_SelectedIndexChanged, which fills ComboBox5, and
        ' ComboBox3_SelectedIndexChanged, which fills ComboBox4. By then ComboBox2.Text already
        ' holds the new table.
        If ComboBox2.Text = "leerlingen" Then
            'Wanneer tafel leerlingen bij combobox2 wordt gekozen, dan is er onder combobox1 enkele minimale selectiemogelijkheid. SELECT * ... SELECT id ... enz, enkel woekeren met de combinaties id+naam en profiel
            'Leegmaken  wat men doet bij van tafel achteraf aflaten
            ComboBox1.Items.Clear()
            'Toevoegen van velden
            ComboBox1.Items.Add("*")
            ' Every text added to ComboBox1 for leerlingen is matched literally in Button1_Click
            ' and ComboBox1_SelectedIndexChanged. A new combination needs a block in both places,
            ' or it gets no text box bindings and no ORDER BY list.
            ComboBox1.Items.Add("id")
            ComboBox1.Items.Add("naam")
            ComboBox1.Items.Add("profiel")
            'Toevoegen van combinaties
            ComboBox1.Items.Add("id,naam")
            ComboBox1.Items.Add("id,profiel")
            ComboBox1.Items.Add("naam,profiel")
            ComboBox1.Items.Add("id,naam,profiel")
            'Opdat de waarden bij het laden in de reeds from design time invulling krijgt, dat het altijd het eerste van bij opstart zou geladen worden
            ComboBox1.Text = "*"
            'ComboBox3 opsplituitsplitsing
            'Leegmaken combobox 3 for purge
            ComboBox3.DataSource = Nothing
            ComboBox3.Items.Clear()
            'Toevoegen van mogelijke velden
            ComboBox3.Items.Add("id")
            ComboBox3.Items.Add("naam")
            ComboBox3.Items.Add("profiel")
            'Standaardwaarde instellen
            ComboBox3.Text = "profiel"
        End If

        'Hier het gedeelte van de profielen: SELECT * ...
        If ComboBox2.Text = "profielen" Then
            'Wanneer tafel profielen bij combobox2 wordt gekozen, dan is er onder combobox1 enkele minimale selectiemogelijkheid. SELECT * ... SELECT id ... enz, enkel woekeren met de combinaties id+naam en profiel
            'Leegmaken  wat men doet bij van tafel achteraf aflaten
            ComboBox1.Items.Clear()
            'Toevoegen van velden
            ComboBox1.Items.Add("*")
            ' The profielen column names here must match the field list built for profielen in
            ' Button1_Click and the flag checks that use that list.
            ComboBox1.Items.Add("profiel")
            ComboBox1.Items.Add("vak1")
            ComboBox1.Items.Add("vak2")
            ComboBox1.Items.Add("vak3")
            'Toevoegen van combinaties
            ComboBox1.Items.Add("profiel,vak1")
            ComboBox1.Items.Add("profiel,vak2")
            ComboBox1.Items.Add("profiel,vak3")
            ComboBox1.Items.Add("profiel,vak1,vak2")
            ComboBox1.Items.Add("profiel,vak1,vak3")
            ComboBox1.Items.Add("profiel,vak2,vak3")
            ComboBox1.Items.Add("profiel,vak1,vak2,vak3")
            ComboBox1.Items.Add("vak1,vak2")
            ComboBox1.Items.Add("vak2,vak3")
            ComboBox1.Items.Add("vak1,vak3")
            ComboBox1.Items.Add("vak1,vak2,vak3")
            'Opdat de waarden bij het laden in de reeds from design time invulling krijgt, dat het altijd het eerste van bij opstart zou geladen worden
            ComboBox1.Text = "*"
            'ComboBox3 opsplituitsplitsing
            'Leegmaken  wat men doet bij van tafel achteraf aflaten
            ComboBox3.Items.Clear()
            ComboBox3.Items.Add("profiel")
            ComboBox3.Items.Add("vak1")
            ComboBox3.Items.Add("vak2")
            ComboBox3.Items.Add("vak3")
            'Standaardwaarde instellen
            ComboBox3.Text = "profiel"
            ' This runs after ComboBox1.Text = "*" has set four ORDER BY positions through
            ' ComboBox1_SelectedIndexChanged. It leaves ComboBox5 with the single entry "1" until
            ' ComboBox1 changes again.
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            ComboBox5.Text = "1"
        End If


        'Met onderstaand commando wordt de koppeling van de tabellen leerlingen en profielen weergegeven indien de keuze op deze optie van combobox 2 werd gegeven.
        'SELECT id,naam,leerlingen.profiel,vak1,vak2,vak3 FROM (leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)  WHERE leerlingen.profiel = CM;

        'Door de ComboBox3.Items.Add("leerlingen.profiel") och ComboBox3values kiest men tussen de waarden da men WHERE en ORDER BY wil
        If ComboBox2.Text = "(leerlingen INNER JOIN profielen ON leerlingen.profiel = profielen.profiel)" Then
            'Wanneer koppeling van tafels leerlingen.profiel == profielen.profiel bij combobox2 wordt gekozen, dan is er onder combobox1 enkele minimale selectiemogelijkheid. SELECT * ... SELECT id ... enz, enkel woekeren met de combinaties id+naam en profiel
            'Leegmaken  . Geen ADD !!! Anders duikt onzin op in het selectieveld / Hierbij ontstaat een probleem dat velden van beide tafels teven aanwezig kunnen zijn. 4 die gelijkig worden..... Want omdat in elke tafel id, naam en profiel voorhanden zijn, kunnen er tenduizend dingen fout lopen bij de verdere verwerking. Gigantische haperingen, alsof de bandrem NOG een beetje gebruikt wordt bij de ontsnapping. SELECT leerlingen.* via tablename.velden kan het wel worden opgelost
            ComboBox1.Items.Clear()
            'Toevoegen van gewone velden. Hierbij dient men goed te selecteren wat men toevoegt, bv indien beide tafels dezelfde velden hebben kan men beter geen * aanbieden
            ComboBox1.Items.Add("*")
            'Opzoeking kan gewoon zijn in vak1 vak2 en vak3. Bij profiel en naam kan naar ADD TABLENAME.*
            ComboBox1.Items.Add("id")
            ' The join offers id and naam without a table prefix and profiel as
            ' leerlingen.profiel. The binding blocks in Button1_Click are written for exactly
            ' these spellings.
            ComboBox1.Items.Add("naam")
            ComboBox1.Items.Add("leerlingen.profiel")
            ComboBox1.Items.Add("vak1")
            ComboBox1.Items.Add("vak2")
            ComboBox1.Items.Add("vak3")
            'Toevoegen van combinaties
            ComboBox1.Items.Add("id,naam")
            ComboBox1.Items.Add("id,leerlingen.profiel")
            ComboBox1.Items.Add("id,vak1")
            ComboBox1.Items.Add("id,vak2")
            ComboBox1.Items.Add("id,vak3")
            ComboBox1.Items.Add("naam,leerlingen.profiel")
            ComboBox1.Items.Add("naam,vak1")
            ComboBox1.Items.Add("naam,vak2")
            ComboBox1.Items.Add("naam,vak3")
            ComboBox1.Items.Add("leerlingen.profiel,vak1")
            ComboBox1.Items.Add("leerlingen.profiel,vak2")
            ComboBox1.Items.Add("leerlingen.profiel,vak3")
            ' The subject combinations are added in the order vak1,vak2 / vak1,vak3 / vak2,vak3.
            ' The order within each text matters, because Button1_Click compares the whole string.
            ComboBox1.Items.Add("vak1,vak2")
            ComboBox1.Items.Add("vak1,vak3")
            ComboBox1.Items.Add("vak2,vak3")
            ' The lists with three or more columns follow the same naming and order. Each of them
            ' has a matching binding block in Button1_Click.
            ComboBox1.Items.Add("id,naam,leerlingen.profiel")
            ComboBox1.Items.Add("id,naam,vak1")
            ComboBox1.Items.Add("id,naam,vak2")
            ComboBox1.Items.Add("id,naam,vak3")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak1")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak2")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak3")
            ComboBox1.Items.Add("id,vak1,vak2")
            ComboBox1.Items.Add("id,vak1,vak3")
            ComboBox1.Items.Add("id,vak2,vak3")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak1")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak2")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak3")
            ComboBox1.Items.Add("naam,vak1,vak2")
            ComboBox1.Items.Add("naam,vak1,vak3")
            ComboBox1.Items.Add("naam,vak2,vak3")
            ComboBox1.Items.Add("leerlingen.profiel,vak1,vak2")
            ComboBox1.Items.Add("leerlingen.profiel,vak1,vak3")
            ComboBox1.Items.Add("leerlingen.profiel,vak2,vak3")
            ComboBox1.Items.Add("vak1,vak2,vak3")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak1")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak2")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak3")
            ComboBox1.Items.Add("id,naam,vak1,vak2")
            ComboBox1.Items.Add("id,naam,vak1,vak3")
            ComboBox1.Items.Add("id,naam,vak2,vak3")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak1,vak2")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak1,vak3")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak2,vak3")
            ComboBox1.Items.Add("id,vak1,vak2,vak3")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak1,vak2")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak1,vak3")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak2,vak3")
            ComboBox1.Items.Add("naam,vak1,vak2,vak3")
            ComboBox1.Items.Add("leerlingen.profiel,vak1,vak2,vak3")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak1,vak2")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak1,vak3")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak2,vak3")
            ComboBox1.Items.Add("id,leerlingen.profiel,vak1,vak2,vak3")
            ComboBox1.Items.Add("id,naam,vak1,vak2,vak3")
            ComboBox1.Items.Add("naam,leerlingen.profiel,vak1,vak2,vak3")
            ComboBox1.Items.Add("id,naam,leerlingen.profiel,vak1,vak2,vak3")
            'Opdat de waarden bij het laden in de reeds from design time invulling krijgt, dat het altijd het eerste van bij opstart zou geladen worden
            ComboBox1.Text = "*"
            'ComboBox3 opsplituitsplitsing
            'Leegmaken  wat men doet bij van tafel achteraf aflaten
            ComboBox3.Items.Clear()
            'Toevoegen van mogelijke velden bij WHERE en ORDER BY
            ComboBox3.Items.Add("id")
            ' The default WHERE field for the join is the qualified name leerlingen.profiel.
            ' Setting it raises ComboBox3_SelectedIndexChanged, which loads CM, EM, NG and NT into
            ' ComboBox4.
            ComboBox3.Items.Add("naam")
            ComboBox3.Items.Add("leerlingen.profiel")
            ComboBox3.Items.Add("vak1")
            ComboBox3.Items.Add("vak2")
            ComboBox3.Items.Add("vak3")
            'Standaardwaarde instellen
            ComboBox3.Text = "leerlingen.profiel"

            ' As for profielen, this replaces the six positions that ComboBox1.Text = "*" has just
            ' set with the single entry "1". The check for an empty text below does not fire,
            ' because that handler already set "1".
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add("1")
            'StandaardInvulling
            If ComboBox5.Text = "" Then
                ComboBox5.Text = "1"
            End If
        End If

    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged

    End Sub

#End Region

#Region "Checkbox invulling anders maken na aanvinken"

    ''' <summary>
    ''' WHERE is ticked at start in the designer, so these controls are visible at first. TextBox3
    ''' to TextBox8 are shown and hidden together with the WHERE controls, because Button1_Click
    ''' only binds them when WHERE is on.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        'Verbergen van invulvakken. Bij WHERE niet aangevonken worden alle invulvakken die daaraan verwant zijn alsook de sub. onderdelen verborgen
        If CheckBox2.Checked = False Then
            ' These boxes hide along with WHERE, because without WHERE Button1_Click does not bind
            ' them and they would show stale values.
            Label5.Visible = False
            Label6.Visible = False
            ComboBox3.Visible = False
            ComboBox4.Visible = False
            Label10.Visible = False
            Label11.Visible = False
            Label12.Visible = False
            Label13.Visible = False
            Label14.Visible = False
            Label15.Visible = False
            TextBox3.Visible = False
            TextBox4.Visible = False
            TextBox5.Visible = False
            TextBox6.Visible = False
            TextBox7.Visible = False
            TextBox8.Visible = False
            'Tonen van invulvakken. Bij WHERE aangevonken worden alle invulvakken die daaraan verwant zijn alsook de sub. onderdelen getoond
        Else
            Label5.Visible = True
            Label6.Visible = True
            ComboBox3.Visible = True
            ComboBox4.Visible = True
            Label10.Visible = True
            Label11.Visible = True
            Label12.Visible = True
            Label13.Visible = True
            Label14.Visible = True
            Label15.Visible = True
            TextBox3.Visible = True
            TextBox4.Visible = True
            TextBox5.Visible = True
            TextBox6.Visible = True
            TextBox7.Visible = True
            TextBox8.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' ORDER BY starts unticked, and its controls are invisible in the designer. Button1_Click
    ''' reads CheckBox3 itself, so these visibility changes only affect what the user sees, not the
    ''' query.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        'Tonen van invulvakken. Bij ORDER BY aangevonken worden alle invulvakken die daaraan verwant zijn alsook de sub. onderdelen getoond
        If CheckBox3.Checked = True Then
            Label3.Visible = True
            ComboBox5.Visible = True
            ComboBox6.Visible = True
            'Verbergen van invulvakken. Bij ORDER BY niet aangevonken worden alle invulvakken die daaraan verwant zijn alsook de sub. onderdelen verborgen
        Else
            Label3.Visible = False
            ComboBox5.Visible = False
            ComboBox6.Visible = False
        End If
    End Sub
#End Region
End Class
