Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableΠαραστατικάΠαράμετροι = CType(MyBase.Tables("ΠαραστατικάΠαράμετροι"),ΠαραστατικάΠαράμετροιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροι) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροι.InitVars
            End If
        End If
        Me.tableΠαραστατικάΟμάδα = CType(MyBase.Tables("ΠαραστατικάΟμάδα"),ΠαραστατικάΟμάδαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΟμάδα) Is Nothing) Then
                Me.tableΠαραστατικάΟμάδα.InitVars
            End If
        End If
        Me.tableΑΑΔΕΕίδηΠαραστατικών = CType(MyBase.Tables("ΑΑΔΕΕίδηΠαραστατικών"),ΑΑΔΕΕίδηΠαραστατικώνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΕίδηΠαραστατικών) Is Nothing) Then
                Me.tableΑΑΔΕΕίδηΠαραστατικών.InitVars
            End If
        End If
        Me.tableΤρόποιΠληρωμής = CType(MyBase.Tables("ΤρόποιΠληρωμής"),ΤρόποιΠληρωμήςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΤρόποιΠληρωμής) Is Nothing) Then
                Me.tableΤρόποιΠληρωμής.InitVars
            End If
        End If
        Me.tableΑΑΔΕΤρόποιΠληρωμής = CType(MyBase.Tables("ΑΑΔΕΤρόποιΠληρωμής"),ΑΑΔΕΤρόποιΠληρωμήςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΤρόποιΠληρωμής) Is Nothing) Then
                Me.tableΑΑΔΕΤρόποιΠληρωμής.InitVars
            End If
        End If
        Me.tableΕίδηΚατΦΠΑ = CType(MyBase.Tables("ΕίδηΚατΦΠΑ"),ΕίδηΚατΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΚατΦΠΑ) Is Nothing) Then
                Me.tableΕίδηΚατΦΠΑ.InitVars
            End If
        End If
        Me.tableΕίδηΚλάσηΦΠΑ = CType(MyBase.Tables("ΕίδηΚλάσηΦΠΑ"),ΕίδηΚλάσηΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΚλάσηΦΠΑ) Is Nothing) Then
                Me.tableΕίδηΚλάσηΦΠΑ.InitVars
            End If
        End If
        Me.tableΣυναλΚατΦΠΑ = CType(MyBase.Tables("ΣυναλΚατΦΠΑ"),ΣυναλΚατΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλΚατΦΠΑ) Is Nothing) Then
                Me.tableΣυναλΚατΦΠΑ.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚατηγορίαΦΠΑ = CType(MyBase.Tables("ΑΑΔΕΚατηγορίαΦΠΑ"),ΑΑΔΕΚατηγορίαΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚατηγορίαΦΠΑ) Is Nothing) Then
                Me.tableΑΑΔΕΚατηγορίαΦΠΑ.InitVars
            End If
        End If
        Me.tableΑΑΔΕΣκοπόςΔιακίνησης = CType(MyBase.Tables("ΑΑΔΕΣκοπόςΔιακίνησης"),ΑΑΔΕΣκοπόςΔιακίνησηςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΣκοπόςΔιακίνησης) Is Nothing) Then
                Me.tableΑΑΔΕΣκοπόςΔιακίνησης.InitVars
            End If
        End If
        Me.tableΕίδηΜονΜέτρ = CType(MyBase.Tables("ΕίδηΜονΜέτρ"),ΕίδηΜονΜέτρDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΜονΜέτρ) Is Nothing) Then
                Me.tableΕίδηΜονΜέτρ.InitVars
            End If
        End If
        Me.tableΑΑΔΕΕίδοςΠοσότητας = CType(MyBase.Tables("ΑΑΔΕΕίδοςΠοσότητας"),ΑΑΔΕΕίδοςΠοσότηταςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΕίδοςΠοσότητας) Is Nothing) Then
                Me.tableΑΑΔΕΕίδοςΠοσότητας.InitVars
            End If
        End If
        Me.tableΕίδηΚατηγορίες = CType(MyBase.Tables("ΕίδηΚατηγορίες"),ΕίδηΚατηγορίεςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΚατηγορίες) Is Nothing) Then
                Me.tableΕίδηΚατηγορίες.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων = CType(MyBase.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων"),ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων) Is Nothing) Then
                Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων = CType(MyBase.Tables("ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων"),ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων) Is Nothing) Then
                Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων = CType(MyBase.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων"),ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων) Is Nothing) Then
                Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων = CType(MyBase.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων"),ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων) Is Nothing) Then
                Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων = CType(MyBase.Tables("ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων"),ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων) Is Nothing) Then
                Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.InitVars
            End If
        End If
        Me.tableΕιδώνΛογιστικήΟμάδα = CType(MyBase.Tables("ΕιδώνΛογιστικήΟμάδα"),ΕιδώνΛογιστικήΟμάδαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕιδώνΛογιστικήΟμάδα) Is Nothing) Then
                Me.tableΕιδώνΛογιστικήΟμάδα.InitVars
            End If
        End If
        Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική = CType(MyBase.Tables("ΜοντέλοΣύνδεσηςΜεΛογιστική"),ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική) Is Nothing) Then
                Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων = CType(MyBase.Tables("ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων"),ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων) Is Nothing) Then
                Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ = CType(MyBase.Tables("ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ"),ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ) Is Nothing) Then
                Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων = CType(MyBase.Tables("ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων"),ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων) Is Nothing) Then
                Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων = CType(MyBase.Tables("ΑΑΔΕΚατηγορίαΛοιπώνΦόρων"),ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων) Is Nothing) Then
                Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων = CType(MyBase.Tables("ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων"),ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων) Is Nothing) Then
                Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου = CType(MyBase.Tables("ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου"),ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου) Is Nothing) Then
                Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.InitVars
            End If
        End If
        Me.tableΑΑΔΕΚατηγορίαΤελών = CType(MyBase.Tables("ΑΑΔΕΚατηγορίαΤελών"),ΑΑΔΕΚατηγορίαΤελώνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΚατηγορίαΤελών) Is Nothing) Then
                Me.tableΑΑΔΕΚατηγορίαΤελών.InitVars
            End If
        End If
        Me.tableΚρατήσεις = CType(MyBase.Tables("Κρατήσεις"),ΚρατήσειςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΚρατήσεις) Is Nothing) Then
                Me.tableΚρατήσεις.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ΑΑΔΕ_πινακεςDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΠαραστατικάΠαράμετροι = New ΠαραστατικάΠαράμετροιDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροι)
        Me.tableΠαραστατικάΟμάδα = New ΠαραστατικάΟμάδαDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΟμάδα)
        Me.tableΑΑΔΕΕίδηΠαραστατικών = New ΑΑΔΕΕίδηΠαραστατικώνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΕίδηΠαραστατικών)
        Me.tableΤρόποιΠληρωμής = New ΤρόποιΠληρωμήςDataTable()
        MyBase.Tables.Add(Me.tableΤρόποιΠληρωμής)
        Me.tableΑΑΔΕΤρόποιΠληρωμής = New ΑΑΔΕΤρόποιΠληρωμήςDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΤρόποιΠληρωμής)
        Me.tableΕίδηΚατΦΠΑ = New ΕίδηΚατΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚατΦΠΑ)
        Me.tableΕίδηΚλάσηΦΠΑ = New ΕίδηΚλάσηΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚλάσηΦΠΑ)
        Me.tableΣυναλΚατΦΠΑ = New ΣυναλΚατΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΣυναλΚατΦΠΑ)
        Me.tableΑΑΔΕΚατηγορίαΦΠΑ = New ΑΑΔΕΚατηγορίαΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚατηγορίαΦΠΑ)
        Me.tableΑΑΔΕΣκοπόςΔιακίνησης = New ΑΑΔΕΣκοπόςΔιακίνησηςDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΣκοπόςΔιακίνησης)
        Me.tableΕίδηΜονΜέτρ = New ΕίδηΜονΜέτρDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΜονΜέτρ)
        Me.tableΑΑΔΕΕίδοςΠοσότητας = New ΑΑΔΕΕίδοςΠοσότηταςDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΕίδοςΠοσότητας)
        Me.tableΕίδηΚατηγορίες = New ΕίδηΚατηγορίεςDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚατηγορίες)
        Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων = New ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων)
        Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων = New ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων)
        Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων = New ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων)
        Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων = New ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων)
        Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων = New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων)
        Me.tableΕιδώνΛογιστικήΟμάδα = New ΕιδώνΛογιστικήΟμάδαDataTable()
        MyBase.Tables.Add(Me.tableΕιδώνΛογιστικήΟμάδα)
        Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική = New ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable()
        MyBase.Tables.Add(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική)
        Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων = New ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων)
        Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ = New ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ)
        Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων = New ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων)
        Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων = New ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων)
        Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων = New ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων)
        Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου = New ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου)
        Me.tableΑΑΔΕΚατηγορίαΤελών = New ΑΑΔΕΚατηγορίαΤελώνDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΚατηγορίαΤελών)
        Me.tableΚρατήσεις = New ΚρατήσειςDataTable()
        MyBase.Tables.Add(Me.tableΚρατήσεις)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΠαραστατικάΠαράμετροι() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΠαραστατικάΟμάδα() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΕίδηΠαραστατικών() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΤρόποιΠληρωμής() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΤρόποιΠληρωμής() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΕίδηΚατΦΠΑ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΕίδηΚλάσηΦΠΑ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλΚατΦΠΑ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚατηγορίαΦΠΑ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΣκοπόςΔιακίνησης() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΕίδηΜονΜέτρ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΕίδοςΠοσότητας() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΕίδηΚατηγορίες() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΕιδώνΛογιστικήΟμάδα() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΜοντέλοΣύνδεσηςΜεΛογιστική() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων() As Boolean
        Return false
    End Function
    
End Class
