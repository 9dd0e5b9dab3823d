Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ΑΑΔΕ_πινακεςDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable
    
    Private tableΠαραστατικάΟμάδα As ΠαραστατικάΟμάδαDataTable
    
    Private tableΑΑΔΕΕίδηΠαραστατικών As ΑΑΔΕΕίδηΠαραστατικώνDataTable
    
    Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable
    
    Private tableΑΑΔΕΤρόποιΠληρωμής As ΑΑΔΕΤρόποιΠληρωμήςDataTable
    
    Private tableΕίδηΚατΦΠΑ As ΕίδηΚατΦΠΑDataTable
    
    Private tableΕίδηΚλάσηΦΠΑ As ΕίδηΚλάσηΦΠΑDataTable
    
    Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable
    
    Private tableΑΑΔΕΚατηγορίαΦΠΑ As ΑΑΔΕΚατηγορίαΦΠΑDataTable
    
    Private tableΑΑΔΕΣκοπόςΔιακίνησης As ΑΑΔΕΣκοπόςΔιακίνησηςDataTable
    
    Private tableΕίδηΜονΜέτρ As ΕίδηΜονΜέτρDataTable
    
    Private tableΑΑΔΕΕίδοςΠοσότητας As ΑΑΔΕΕίδοςΠοσότηταςDataTable
    
    Private tableΕίδηΚατηγορίες As ΕίδηΚατηγορίεςDataTable
    
    Private tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable
    
    Private tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable
    
    Private tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable
    
    Private tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable
    
    Private tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable
    
    Private tableΕιδώνΛογιστικήΟμάδα As ΕιδώνΛογιστικήΟμάδαDataTable
    
    Private tableΜοντέλοΣύνδεσηςΜεΛογιστική As ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable
    
    Private tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable
    
    Private tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable
    
    Private tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable
    
    Private tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable
    
    Private tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable
    
    Private tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable
    
    Private tableΑΑΔΕΚατηγορίαΤελών As ΑΑΔΕΚατηγορίαΤελώνDataTable
    
    Private tableΚρατήσεις As ΚρατήσειςDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροι")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιDataTable(ds.Tables("ΠαραστατικάΠαράμετροι")))
            End If
            If (Not (ds.Tables("ΠαραστατικάΟμάδα")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΟμάδαDataTable(ds.Tables("ΠαραστατικάΟμάδα")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΕίδηΠαραστατικών")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΕίδηΠαραστατικώνDataTable(ds.Tables("ΑΑΔΕΕίδηΠαραστατικών")))
            End If
            If (Not (ds.Tables("ΤρόποιΠληρωμής")) Is Nothing) Then
                MyBase.Tables.Add(New ΤρόποιΠληρωμήςDataTable(ds.Tables("ΤρόποιΠληρωμής")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΤρόποιΠληρωμής")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΤρόποιΠληρωμήςDataTable(ds.Tables("ΑΑΔΕΤρόποιΠληρωμής")))
            End If
            If (Not (ds.Tables("ΕίδηΚατΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚατΦΠΑDataTable(ds.Tables("ΕίδηΚατΦΠΑ")))
            End If
            If (Not (ds.Tables("ΕίδηΚλάσηΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚλάσηΦΠΑDataTable(ds.Tables("ΕίδηΚλάσηΦΠΑ")))
            End If
            If (Not (ds.Tables("ΣυναλΚατΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατΦΠΑDataTable(ds.Tables("ΣυναλΚατΦΠΑ")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚατηγορίαΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚατηγορίαΦΠΑDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΦΠΑ")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΣκοπόςΔιακίνησης")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΣκοπόςΔιακίνησηςDataTable(ds.Tables("ΑΑΔΕΣκοπόςΔιακίνησης")))
            End If
            If (Not (ds.Tables("ΕίδηΜονΜέτρ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΜονΜέτρDataTable(ds.Tables("ΕίδηΜονΜέτρ")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΕίδοςΠοσότητας")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΕίδοςΠοσότηταςDataTable(ds.Tables("ΑΑΔΕΕίδοςΠοσότητας")))
            End If
            If (Not (ds.Tables("ΕίδηΚατηγορίες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚατηγορίεςDataTable(ds.Tables("ΕίδηΚατηγορίες")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable(ds.Tables("ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων")))
            End If
            If (Not (ds.Tables("ΕιδώνΛογιστικήΟμάδα")) Is Nothing) Then
                MyBase.Tables.Add(New ΕιδώνΛογιστικήΟμάδαDataTable(ds.Tables("ΕιδώνΛογιστικήΟμάδα")))
            End If
            If (Not (ds.Tables("ΜοντέλοΣύνδεσηςΜεΛογιστική")) Is Nothing) Then
                MyBase.Tables.Add(New ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable(ds.Tables("ΜοντέλοΣύνδεσηςΜεΛογιστική")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδων"& _ 
                            "Εξόδων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚατηγορίαΛοιπώνΦόρων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΛοιπώνΦόρων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΚατηγορίαΤελών")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΚατηγορίαΤελώνDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΤελών")))
            End If
            If (Not (ds.Tables("Κρατήσεις")) Is Nothing) Then
                MyBase.Tables.Add(New ΚρατήσειςDataTable(ds.Tables("Κρατήσεις")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΠαράμετροι() As ΠαραστατικάΠαράμετροιDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροι
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΟμάδα() As ΠαραστατικάΟμάδαDataTable
        Get
            Return Me.tableΠαραστατικάΟμάδα
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΕίδηΠαραστατικών() As ΑΑΔΕΕίδηΠαραστατικώνDataTable
        Get
            Return Me.tableΑΑΔΕΕίδηΠαραστατικών
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΤρόποιΠληρωμής() As ΤρόποιΠληρωμήςDataTable
        Get
            Return Me.tableΤρόποιΠληρωμής
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΤρόποιΠληρωμής() As ΑΑΔΕΤρόποιΠληρωμήςDataTable
        Get
            Return Me.tableΑΑΔΕΤρόποιΠληρωμής
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΚατΦΠΑ() As ΕίδηΚατΦΠΑDataTable
        Get
            Return Me.tableΕίδηΚατΦΠΑ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΚλάσηΦΠΑ() As ΕίδηΚλάσηΦΠΑDataTable
        Get
            Return Me.tableΕίδηΚλάσηΦΠΑ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλΚατΦΠΑ() As ΣυναλΚατΦΠΑDataTable
        Get
            Return Me.tableΣυναλΚατΦΠΑ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚατηγορίαΦΠΑ() As ΑΑΔΕΚατηγορίαΦΠΑDataTable
        Get
            Return Me.tableΑΑΔΕΚατηγορίαΦΠΑ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΣκοπόςΔιακίνησης() As ΑΑΔΕΣκοπόςΔιακίνησηςDataTable
        Get
            Return Me.tableΑΑΔΕΣκοπόςΔιακίνησης
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΜονΜέτρ() As ΕίδηΜονΜέτρDataTable
        Get
            Return Me.tableΕίδηΜονΜέτρ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΕίδοςΠοσότητας() As ΑΑΔΕΕίδοςΠοσότηταςDataTable
        Get
            Return Me.tableΑΑΔΕΕίδοςΠοσότητας
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΚατηγορίες() As ΕίδηΚατηγορίεςDataTable
        Get
            Return Me.tableΕίδηΚατηγορίες
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων() As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable
        Get
            Return Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων() As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable
        Get
            Return Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων() As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable
        Get
            Return Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων
        End Get
    End Property
    
End Class
