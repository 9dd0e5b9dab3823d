Namespace ΛισταΠαραστατικώνDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΛισταΠαραστατικωνTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΛισταΠαραστατικων"
            tableMapping.ColumnMappings.Add("παραστατικούGUID", "παραστατικούGUID")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΠαραστατικού", "ΗμερομηνίαΠαραστατικού")
            tableMapping.ColumnMappings.Add("Επωνυμία", "Επωνυμία")
            tableMapping.ColumnMappings.Add("Παραστατικό", "Παραστατικό")
            tableMapping.ColumnMappings.Add("ΚαθαρήΑξία", "ΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΑξίαΦΠΑ", "ΑξίαΦΠΑ")
            tableMapping.ColumnMappings.Add("ΤελικήΑξία", "ΤελικήΑξία")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΠαραστατικού", "ΠεριγραφήΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΑποτέλεσμαΑποστολής", "ΑποτέλεσμαΑποστολής")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("InvoiceUid", "InvoiceUid")
            tableMapping.ColumnMappings.Add("InvoiceMark", "InvoiceMark")
            tableMapping.ColumnMappings.Add("postXML", "postXML")
            tableMapping.ColumnMappings.Add("responseXML", "responseXML")
            tableMapping.ColumnMappings.Add("εντολή", "εντολή")
            tableMapping.ColumnMappings.Add("ΕίναιΑκυρωμένο", "ΕίναιΑκυρωμένο")
            tableMapping.ColumnMappings.Add("cancellationMark", "cancellationMark")
            tableMapping.ColumnMappings.Add("getXML", "getXML")
            tableMapping.ColumnMappings.Add("myDATALastMARK", "myDATALastMARK")
            tableMapping.ColumnMappings.Add("myDATACancellationMARK", "myDATACancellationMARK")
            tableMapping.ColumnMappings.Add("myDATAcancellationDate", "myDATAcancellationDate")
            tableMapping.ColumnMappings.Add("Αιτιολογία", "Αιτιολογία")
            tableMapping.ColumnMappings.Add("Επάγγελμα", "Επάγγελμα")
            tableMapping.ColumnMappings.Add("ΑΦΜ", "ΑΦΜ")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.Evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.id AS παραστα"& _ 
                "τικούGUID,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠα"& _ 
                "ραστατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι.Επωνυμία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλ"& _ 
                "λασσόμενοι.ΑΦΜ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι.Επάγγελμα, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.Παραστατικό"& _ 
                ","&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                   Παραστατικά.Αιτιολογία"& _ 
                ","&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστατικά.ΚαθαρήΑξία, 2) AS decimal(15, 2)) AS ΚαθαρήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND"& _ 
                "(Παραστατικά.ΑξίαΦΠΑ, 2) AS decimal(15, 2)) AS ΑξίαΦΠΑ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστατικά.Πληρωτέο, 2) AS decimal(15, 2)) AS ΤελικήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι.Περιγραφή A"& _ 
                "S ΠεριγραφήΠαραστατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '') AS "& _ 
                "ΑποτέλεσμαΑποστολής,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.LastUpdate,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendIn"& _ 
                "voicesLogs.InvoiceUid,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceMark,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.postXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoice"& _ 
                "sLogs.responseXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.εντολή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Παραστατικά.ΕίναιΑκυρω"& _ 
                "μένο,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.cancellationMark, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendI"& _ 
                "nvoicesLogs.getXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATALastMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATACancellationMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myD"& _ 
                "ATAcancellationDate]"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM Παραστατικά "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι ON Παραστατικά.Κωδικ"& _ 
                "όςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs ON Παραστατικά.id = ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNE"& _ 
                "R JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι ON Συναλλασσόμενοι.id = Παραστατικά.ΣυναλλασσόμενοςGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατι"& _ 
                "κού BETWEEN @hm1 AND @Hm2 and"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΑξίαΚίνησηςΕιδών <> 0 and "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	isnull(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια,'') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER B"& _ 
                "Y "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm1", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hm2", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.id AS παραστα"& _ 
                "τικούGUID,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαρασ"& _ 
                "τατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι.Επωνυμία,Συναλλασσόμενοι.Επάγγ"& _ 
                "ελμα,Συναλλασσόμενοι.ΑΦΜ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.Παραστατικό,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Παραστατικά.Αιτιολογία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Π"& _ 
                "αραστατικά.ΚαθαρήΑξία, 2) AS decimal(15, 2)) AS ΚαθαρήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστατικά.ΑξίαΦΠΑ, 2) AS decimal(15, 2)) AS ΑξίαΦΠΑ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστα"& _ 
                "τικά.Πληρωτέο, 2) AS decimal(15, 2)) AS ΤελικήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι.Π"& _ 
                "εριγραφή AS ΠεριγραφήΠαραστατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '') AS ΑποτέλεσμαΑπ"& _ 
                "οστολής,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.LastUpdate,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceUid,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceMark,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_Send"& _ 
                "InvoicesLogs.postXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.responseXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.εντολή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Παραστατικά.ΕίναιΑκ"& _ 
                "υρωμένο,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.cancellationMark, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.getXML"& _ 
                ","&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATALastMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATACancellationMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATAcancellationDate]"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FRO"& _ 
                "M Παραστατικά "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = "& _ 
                "ΠαραστατικάΠαράμετροι.id "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs ON Παραστατικά.id = ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι ON Συναλλασσόμενοι.id"& _ 
                " = Παραστατικά.ΣυναλλασσόμενοςGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @Hm2 an"& _ 
                "d"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΑξίαΚίνησηςΕιδών <> 0 and "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	isnull(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια,'') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  AND (ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '')"& _ 
                " like 'Success%')"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm1", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hm2", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.id AS παραστα"& _ 
                "τικούGUID,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαρασ"& _ 
                "τατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι.Επωνυμία,Συναλλασσόμενοι.Επάγγ"& _ 
                "ελμα,Συναλλασσόμενοι.ΑΦΜ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.Παραστατικό,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Παραστατικά.Αιτιολογία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Π"& _ 
                "αραστατικά.ΚαθαρήΑξία, 2) AS decimal(15, 2)) AS ΚαθαρήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστατικά.ΑξίαΦΠΑ, 2) AS decimal(15, 2)) AS ΑξίαΦΠΑ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστα"& _ 
                "τικά.Πληρωτέο, 2) AS decimal(15, 2)) AS ΤελικήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι.Π"& _ 
                "εριγραφή AS ΠεριγραφήΠαραστατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '') AS ΑποτέλεσμαΑπ"& _ 
                "οστολής,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.LastUpdate,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceUid,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceMark,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_Send"& _ 
                "InvoicesLogs.postXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.responseXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.εντολή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Παραστατικά.ΕίναιΑκ"& _ 
                "υρωμένο,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.cancellationMark, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.getXML"& _ 
                ","&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATALastMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATACancellationMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATAcancellationDate]"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FRO"& _ 
                "M Παραστατικά "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = "& _ 
                "ΠαραστατικάΠαράμετροι.id "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs ON Παραστατικά.id = ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι ON Συναλλασσόμενοι.id"& _ 
                " = Παραστατικά.ΣυναλλασσόμενοςGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @Hm2 an"& _ 
                "d"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΑξίαΚίνησηςΕιδών <> 0 and "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	isnull(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια,'') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  AND (ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '')"& _ 
                " not like 'Success%')"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     AND (ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '') <> '')"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού, Παρα"& _ 
                "στατικά.Παραστατικό"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm1", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hm2", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.id AS παραστα"& _ 
                "τικούGUID,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαρασ"& _ 
                "τατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι.Επωνυμία,Συναλλασσόμενοι.Επάγγ"& _ 
                "ελμα,Συναλλασσόμενοι.ΑΦΜ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.Παραστατικό,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Παραστατικά.Αιτιολογία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Π"& _ 
                "αραστατικά.ΚαθαρήΑξία, 2) AS decimal(15, 2)) AS ΚαθαρήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστατικά.ΑξίαΦΠΑ, 2) AS decimal(15, 2)) AS ΑξίαΦΠΑ,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	CAST(ROUND(Παραστα"& _ 
                "τικά.Πληρωτέο, 2) AS decimal(15, 2)) AS ΤελικήΑξία,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι.Π"& _ 
                "εριγραφή AS ΠεριγραφήΠαραστατικού,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '') AS ΑποτέλεσμαΑπ"& _ 
                "οστολής,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.LastUpdate,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceUid,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.InvoiceMark,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_Send"& _ 
                "InvoicesLogs.postXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.responseXML,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.εντολή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Παραστατικά.ΕίναιΑκ"& _ 
                "υρωμένο,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.cancellationMark, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  ΑΑΔΕ_SendInvoicesLogs.getXML"& _ 
                ","&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATALastMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATACancellationMARK],"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs.[myDATAcancellationDate]"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FRO"& _ 
                "M Παραστατικά "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = "& _ 
                "ΠαραστατικάΠαράμετροι.id "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	ΑΑΔΕ_SendInvoicesLogs ON Παραστατικά.id = ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Συναλλασσόμενοι ON Συναλλασσόμενοι.id"& _ 
                " = Παραστατικά.ΣυναλλασσόμενοςGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @Hm2 an"& _ 
                "d"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	isnull(Παραστατικά.ΑξίαΚίνησηςΕιδών,0) <> 0 and "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	isnull(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια,'') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  AND (ISNULL(ΑΑΔΕ_SendInvoicesLogs.StatusCode, '')"& _ 
                " not like 'Success%')"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"	Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm1", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hm2", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As zenmetor.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable, ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable = New ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_Success(ByVal dataTable As zenmetor.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable, ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_Success(ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable = New ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_αποριφθηκαν(ByVal dataTable As zenmetor.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable, ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_αποριφθηκαν(ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable = New ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_όλα_και_notSuccess(ByVal dataTable As zenmetor.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable, ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_όλα_και_notSuccess(ByVal hm1 As Global.System.Nullable(Of Date), ByVal Hm2 As Global.System.Nullable(Of Date)) As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Hm2.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable = New ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικωνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
