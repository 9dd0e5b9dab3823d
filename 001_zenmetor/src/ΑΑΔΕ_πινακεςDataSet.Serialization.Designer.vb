Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων() As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable
        Get
            Return Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων() As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable
        Get
            Return Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕιδώνΛογιστικήΟμάδα() As ΕιδώνΛογιστικήΟμάδαDataTable
        Get
            Return Me.tableΕιδώνΛογιστικήΟμάδα
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΜοντέλοΣύνδεσηςΜεΛογιστική() As ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable
        Get
            Return Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων() As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable
        Get
            Return Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ() As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable
        Get
            Return Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων() As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable
        Get
            Return Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚατηγορίαΛοιπώνΦόρων() As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable
        Get
            Return Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων() As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable
        Get
            Return Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου() As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable
        Get
            Return Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕΚατηγορίαΤελών() As ΑΑΔΕΚατηγορίαΤελώνDataTable
        Get
            Return Me.tableΑΑΔΕΚατηγορίαΤελών
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Κρατήσεις() As ΚρατήσειςDataTable
        Get
            Return Me.tableΚρατήσεις
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ΑΑΔΕ_πινακεςDataSet = CType(MyBase.Clone,ΑΑΔΕ_πινακεςDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (ds.Tables("ΠαραστατικάΠαράμετροι") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροιDataTable(ds.Tables("ΠαραστατικάΠαράμετροι")))
            End If
            If (ds.Tables("ΠαραστατικάΟμάδα") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΟμάδαDataTable(ds.Tables("ΠαραστατικάΟμάδα")))
            End If
            If (ds.Tables("ΑΑΔΕΕίδηΠαραστατικών") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΕίδηΠαραστατικώνDataTable(ds.Tables("ΑΑΔΕΕίδηΠαραστατικών")))
            End If
            If (ds.Tables("ΤρόποιΠληρωμής") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΤρόποιΠληρωμήςDataTable(ds.Tables("ΤρόποιΠληρωμής")))
            End If
            If (ds.Tables("ΑΑΔΕΤρόποιΠληρωμής") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΤρόποιΠληρωμήςDataTable(ds.Tables("ΑΑΔΕΤρόποιΠληρωμής")))
            End If
            If (ds.Tables("ΕίδηΚατΦΠΑ") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΕίδηΚατΦΠΑDataTable(ds.Tables("ΕίδηΚατΦΠΑ")))
            End If
            If (ds.Tables("ΕίδηΚλάσηΦΠΑ") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΕίδηΚλάσηΦΠΑDataTable(ds.Tables("ΕίδηΚλάσηΦΠΑ")))
            End If
            If (ds.Tables("ΣυναλΚατΦΠΑ") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΣυναλΚατΦΠΑDataTable(ds.Tables("ΣυναλΚατΦΠΑ")))
            End If
            If (ds.Tables("ΑΑΔΕΚατηγορίαΦΠΑ") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΦΠΑDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΦΠΑ")))
            End If
            If (ds.Tables("ΑΑΔΕΣκοπόςΔιακίνησης") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣκοπόςΔιακίνησηςDataTable(ds.Tables("ΑΑΔΕΣκοπόςΔιακίνησης")))
            End If
            If (ds.Tables("ΕίδηΜονΜέτρ") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΕίδηΜονΜέτρDataTable(ds.Tables("ΕίδηΜονΜέτρ")))
            End If
            If (ds.Tables("ΑΑΔΕΕίδοςΠοσότητας") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΕίδοςΠοσότηταςDataTable(ds.Tables("ΑΑΔΕΕίδοςΠοσότητας")))
            End If
            If (ds.Tables("ΕίδηΚατηγορίες") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΕίδηΚατηγορίεςDataTable(ds.Tables("ΕίδηΚατηγορίες")))
            End If
            If (ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων")))
            End If
            If (ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων")))
            End If
            If (ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων")))
            End If
            If (ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων")))
            End If
            If (ds.Tables("ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable(ds.Tables("ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων")))
            End If
            If (ds.Tables("ΕιδώνΛογιστικήΟμάδα") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΕιδώνΛογιστικήΟμάδαDataTable(ds.Tables("ΕιδώνΛογιστικήΟμάδα")))
            End If
            If (ds.Tables("ΜοντέλοΣύνδεσηςΜεΛογιστική") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable(ds.Tables("ΜοντέλοΣύνδεσηςΜεΛογιστική")))
            End If
            If (ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων")))
            End If
            If (ds.Tables("ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ")))
            End If
            If (ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable(ds.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων")))
            End If
            If (ds.Tables("ΑΑΔΕΚατηγορίαΛοιπώνΦόρων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΛοιπώνΦόρων")))
            End If
            If (ds.Tables("ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων")))
            End If
            If (ds.Tables("ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου")))
            End If
            If (ds.Tables("ΑΑΔΕΚατηγορίαΤελών") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΤελώνDataTable(ds.Tables("ΑΑΔΕΚατηγορίαΤελών")))
            End If
            If (ds.Tables("Κρατήσεις") IsNot Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_πινακεςDataSet.ΚρατήσειςDataTable(ds.Tables("Κρατήσεις")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
