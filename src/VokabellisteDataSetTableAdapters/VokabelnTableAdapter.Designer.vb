Namespace VokabellisteDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VokabelnTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Vokabeln"
            tableMapping.ColumnMappings.Add("Vokabel_ID", "Vokabel_ID")
            tableMapping.ColumnMappings.Add("Englisch", "Englisch")
            tableMapping.ColumnMappings.Add("Deutsch", "Deutsch")
            tableMapping.ColumnMappings.Add("Wortart_ID", "Wortart_ID")
            tableMapping.ColumnMappings.Add("Hinweis", "Hinweis")
            tableMapping.ColumnMappings.Add("Fach_En", "Fach_En")
            tableMapping.ColumnMappings.Add("Fach_De", "Fach_De")
            tableMapping.ColumnMappings.Add("Datum_letzte_Abfrage_En", "Datum_letzte_Abfrage_En")
            tableMapping.ColumnMappings.Add("Datum_letzte_Abfrage_De", "Datum_letzte_Abfrage_De")
            tableMapping.ColumnMappings.Add("Wdh_En", "Wdh_En")
            tableMapping.ColumnMappings.Add("Wdh_De", "Wdh_De")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Vokabeln] WHERE (([Vokabel_ID] = @Original_Vokabel_ID) AND ([Eng"& _ 
                "lisch] = @Original_Englisch) AND ([Deutsch] = @Original_Deutsch) AND ([Wortart_"& _ 
                "ID] = @Original_Wortart_ID) AND ((@IsNull_Hinweis = 1 AND [Hinweis] IS NULL) OR"& _ 
                " ([Hinweis] = @Original_Hinweis)) AND ([Fach_En] = @Original_Fach_En) AND ([Fach"& _ 
                "_De] = @Original_Fach_De) AND ((@IsNull_Datum_letzte_Abfrage_En = 1 AND [Datum_l"& _ 
                "etzte_Abfrage_En] IS NULL) OR ([Datum_letzte_Abfrage_En] = @Original_Datum_letzt"& _ 
                "e_Abfrage_En)) AND ((@IsNull_Datum_letzte_Abfrage_De = 1 AND [Datum_letzte_Abfra"& _ 
                "ge_De] IS NULL) OR ([Datum_letzte_Abfrage_De] = @Original_Datum_letzte_Abfrage_D"& _ 
                "e)) AND ([Wdh_En] = @Original_Wdh_En) AND ([Wdh_De] = @Original_Wdh_De))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Vokabel_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Vokabel_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Englisch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Englisch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Deutsch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Deutsch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Wortart_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wortart_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Hinweis", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hinweis", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Hinweis", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hinweis", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Fach_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_En", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Fach_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_De", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Datum_letzte_Abfrage_En", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_En", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Datum_letzte_Abfrage_En", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_En", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Datum_letzte_Abfrage_De", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_De", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Datum_letzte_Abfrage_De", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_De", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Wdh_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_En", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Wdh_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_De", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Vokabeln] ([Englisch], [Deutsch], [Wortart_ID], [Hinweis], [Fach_En"& _ 
                "], [Fach_De], [Datum_letzte_Abfrage_En], [Datum_letzte_Abfrage_De], [Wdh_En], ["& _ 
                "Wdh_De]) VALUES (@Englisch, @Deutsch, @Wortart_ID, @Hinweis, @Fach_En, @Fach_De,"& _ 
                " @Datum_letzte_Abfrage_En, @Datum_letzte_Abfrage_De, @Wdh_En, @Wdh_De);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Vokabel_ID"& _ 
                ", Englisch, Deutsch, Wortart_ID, Hinweis, Fach_En, Fach_De, Datum_letzte_Abfrage"& _ 
                "_En, Datum_letzte_Abfrage_De, Wdh_En, Wdh_De FROM Vokabeln WHERE (Vokabel_ID = S"& _ 
                "COPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Englisch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Englisch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Deutsch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Deutsch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Wortart_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wortart_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hinweis", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hinweis", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fach_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_En", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fach_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_De", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Datum_letzte_Abfrage_En", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_En", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Datum_letzte_Abfrage_De", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_De", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Wdh_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_En", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Wdh_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_De", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Vokabeln] SET [Englisch] = @Englisch, [Deutsch] = @Deutsch, [Wortart_ID"& _ 
                "] = @Wortart_ID, [Hinweis] = @Hinweis, [Fach_En] = @Fach_En, [Fach_De] = @Fach_"& _ 
                "De, [Datum_letzte_Abfrage_En] = @Datum_letzte_Abfrage_En, [Datum_letzte_Abfrage"& _ 
                "_De] = @Datum_letzte_Abfrage_De, [Wdh_En] = @Wdh_En, [Wdh_De] = @Wdh_De WHERE (("& _ 
                "[Vokabel_ID] = @Original_Vokabel_ID) AND ([Englisch] = @Original_Englisch) AND (["& _ 
                "Deutsch] = @Original_Deutsch) AND ([Wortart_ID] = @Original_Wortart_ID) AND ((@Is"& _ 
                "Null_Hinweis = 1 AND [Hinweis] IS NULL) OR ([Hinweis] = @Original_Hinweis)) AND "& _ 
                "([Fach_En] = @Original_Fach_En) AND ([Fach_De] = @Original_Fach_De) AND ((@IsNul"& _ 
                "l_Datum_letzte_Abfrage_En = 1 AND [Datum_letzte_Abfrage_En] IS NULL) OR ([Datum"& _ 
                "_letzte_Abfrage_En] = @Original_Datum_letzte_Abfrage_En)) AND ((@IsNull_Datum_le"& _ 
                "tzte_Abfrage_De = 1 AND [Datum_letzte_Abfrage_De] IS NULL) OR ([Datum_letzte_Abf"& _ 
                "rage_De] = @Original_Datum_letzte_Abfrage_De)) AND ([Wdh_En] = @Original_Wdh_En)"& _ 
                " AND ([Wdh_De] = @Original_Wdh_De));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Vokabel_ID, Englisch, Deutsch, Wortart_I"& _ 
                "D, Hinweis, Fach_En, Fach_De, Datum_letzte_Abfrage_En, Datum_letzte_Abfrage_De, "& _ 
                "Wdh_En, Wdh_De FROM Vokabeln WHERE (Vokabel_ID = @Vokabel_ID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Englisch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Englisch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Deutsch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Deutsch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Wortart_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wortart_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hinweis", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hinweis", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fach_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_En", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fach_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_De", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Datum_letzte_Abfrage_En", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_En", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Datum_letzte_Abfrage_De", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_De", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Wdh_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_En", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Wdh_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_De", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Vokabel_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Vokabel_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Englisch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Englisch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Deutsch", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Deutsch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Wortart_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wortart_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Hinweis", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hinweis", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Hinweis", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hinweis", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Fach_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_En", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Fach_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fach_De", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Datum_letzte_Abfrage_En", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_En", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Datum_letzte_Abfrage_En", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_En", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Datum_letzte_Abfrage_De", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_De", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Datum_letzte_Abfrage_De", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Datum_letzte_Abfrage_De", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Wdh_En", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_En", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Wdh_De", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Wdh_De", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Vokabel_ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Vokabel_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = ("Data Source=.\SQLEXPRESS;Connect Timeout="&My.Settings.ConnectTimeout &";AttachDbFilena"& _ 
                "me="&My.Settings.Datenbankpfad &";Integrated Security=True;User Instance=True")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Vokabel_ID, Englisch, Deutsch, Wortart_ID, Hinweis, Fach_En, Fach_De, "& _ 
                ""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Datum_letzte_Abfrage_En, Datum_letzte_Abfrage_De, Wdh_En, Wdh_De FROM Vok"& _ 
                "abeln"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As VokabellisteDataSet.VokabelnDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As VokabellisteDataSet.VokabelnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As VokabellisteDataSet.VokabelnDataTable = New VokabellisteDataSet.VokabelnDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As VokabellisteDataSet.VokabelnDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As VokabellisteDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Vokabeln")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_Vokabel_ID As Integer, ByVal Original_Englisch As String, ByVal Original_Deutsch As String, ByVal Original_Wortart_ID As Global.System.Nullable(Of Integer), ByVal Original_Hinweis As String, ByVal Original_Fach_En As String, ByVal Original_Fach_De As String, ByVal Original_Datum_letzte_Abfrage_En As Global.System.Nullable(Of Date), ByVal Original_Datum_letzte_Abfrage_De As Global.System.Nullable(Of Date), ByVal Original_Wdh_En As String, ByVal Original_Wdh_De As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Vokabel_ID,Integer)
            If (Original_Englisch Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_Englisch,String)
            End If
            If (Original_Deutsch Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Deutsch,String)
            End If
            If (Original_Wortart_ID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_Wortart_ID.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_Hinweis Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_Hinweis,String)
            End If
            If (Original_Fach_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Fach_En")
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Fach_En,String)
            End If
            If (Original_Fach_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Fach_De")
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_Fach_De,String)
            End If
            If (Original_Datum_letzte_Abfrage_En.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_Datum_letzte_Abfrage_En.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_Datum_letzte_Abfrage_De.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_Datum_letzte_Abfrage_De.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_Wdh_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Wdh_En")
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_Wdh_En,String)
            End If
            If (Original_Wdh_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Wdh_De")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Wdh_De,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Englisch As String, ByVal Deutsch As String, ByVal Wortart_ID As Global.System.Nullable(Of Integer), ByVal Hinweis As String, ByVal Fach_En As String, ByVal Fach_De As String, ByVal Datum_letzte_Abfrage_En As Global.System.Nullable(Of Date), ByVal Datum_letzte_Abfrage_De As Global.System.Nullable(Of Date), ByVal Wdh_En As String, ByVal Wdh_De As String) As Integer
            If (Englisch Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Englisch,String)
            End If
            If (Deutsch Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Deutsch,String)
            End If
            If (Wortart_ID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Wortart_ID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Hinweis Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Hinweis,String)
            End If
            If (Fach_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Fach_En")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Fach_En,String)
            End If
            If (Fach_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Fach_De")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Fach_De,String)
            End If
            If (Datum_letzte_Abfrage_En.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Datum_letzte_Abfrage_En.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Datum_letzte_Abfrage_De.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Datum_letzte_Abfrage_De.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Wdh_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Wdh_En")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Wdh_En,String)
            End If
            If (Wdh_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Wdh_De")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Wdh_De,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Englisch As String, ByVal Deutsch As String, ByVal Wortart_ID As Global.System.Nullable(Of Integer), ByVal Hinweis As String, ByVal Fach_En As String, ByVal Fach_De As String, ByVal Datum_letzte_Abfrage_En As Global.System.Nullable(Of Date), ByVal Datum_letzte_Abfrage_De As Global.System.Nullable(Of Date), ByVal Wdh_En As String, ByVal Wdh_De As String, ByVal Original_Vokabel_ID As Integer, ByVal Original_Englisch As String, ByVal Original_Deutsch As String, ByVal Original_Wortart_ID As Global.System.Nullable(Of Integer), ByVal Original_Hinweis As String, ByVal Original_Fach_En As String, ByVal Original_Fach_De As String, ByVal Original_Datum_letzte_Abfrage_En As Global.System.Nullable(Of Date), ByVal Original_Datum_letzte_Abfrage_De As Global.System.Nullable(Of Date), ByVal Original_Wdh_En As String, ByVal Original_Wdh_De As String, ByVal Vokabel_ID As Integer) As Integer
            If (Englisch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Englisch,String)
            End If
            If (Deutsch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Deutsch,String)
            End If
            If (Wortart_ID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Wortart_ID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Hinweis Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Hinweis,String)
            End If
            If (Fach_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Fach_En")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Fach_En,String)
            End If
            If (Fach_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Fach_De")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Fach_De,String)
            End If
            If (Datum_letzte_Abfrage_En.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Datum_letzte_Abfrage_En.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Datum_letzte_Abfrage_De.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Datum_letzte_Abfrage_De.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Wdh_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Wdh_En")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Wdh_En,String)
            End If
            If (Wdh_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Wdh_De")
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Wdh_De,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_Vokabel_ID,Integer)
            If (Original_Englisch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_Englisch,String)
            End If
            If (Original_Deutsch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_Deutsch,String)
            End If
            If (Original_Wortart_ID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_Wortart_ID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Original_Hinweis Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_Hinweis,String)
            End If
            If (Original_Fach_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Fach_En")
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_Fach_En,String)
            End If
            If (Original_Fach_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Fach_De")
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_Fach_De,String)
            End If
            If (Original_Datum_letzte_Abfrage_En.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_Datum_letzte_Abfrage_En.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_Datum_letzte_Abfrage_De.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_Datum_letzte_Abfrage_De.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Original_Wdh_En Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Wdh_En")
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_Wdh_En,String)
            End If
            If (Original_Wdh_De Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Wdh_De")
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_Wdh_De,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Vokabel_ID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Englisch As String, ByVal Deutsch As String, ByVal Wortart_ID As Global.System.Nullable(Of Integer), ByVal Hinweis As String, ByVal Fach_En As String, ByVal Fach_De As String, ByVal Datum_letzte_Abfrage_En As Global.System.Nullable(Of Date), ByVal Datum_letzte_Abfrage_De As Global.System.Nullable(Of Date), ByVal Wdh_En As String, ByVal Wdh_De As String, ByVal Original_Vokabel_ID As Integer, ByVal Original_Englisch As String, ByVal Original_Deutsch As String, ByVal Original_Wortart_ID As Global.System.Nullable(Of Integer), ByVal Original_Hinweis As String, ByVal Original_Fach_En As String, ByVal Original_Fach_De As String, ByVal Original_Datum_letzte_Abfrage_En As Global.System.Nullable(Of Date), ByVal Original_Datum_letzte_Abfrage_De As Global.System.Nullable(Of Date), ByVal Original_Wdh_En As String, ByVal Original_Wdh_De As String) As Integer
            Return Me.Update(Englisch, Deutsch, Wortart_ID, Hinweis, Fach_En, Fach_De, Datum_letzte_Abfrage_En, Datum_letzte_Abfrage_De, Wdh_En, Wdh_De, Original_Vokabel_ID, Original_Englisch, Original_Deutsch, Original_Wortart_ID, Original_Hinweis, Original_Fach_En, Original_Fach_De, Original_Datum_letzte_Abfrage_En, Original_Datum_letzte_Abfrage_De, Original_Wdh_En, Original_Wdh_De, Original_Vokabel_ID)
        End Function
    End Class
    
End Namespace
