Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PelvaBex.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property apografes() As String
            Get
                Return ResourceManager.GetString("apografes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property apografesEnarjhs() As String
            Get
                Return ResourceManager.GetString("apografesEnarjhs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property diorthotikes() As String
            Get
                Return ResourceManager.GetString("diorthotikes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLcmdCreateNewPay() As String
            Get
                Return ResourceManager.GetString("SQLcmdCreateNewPay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlUpdateΑριθμός1ΚινήσειςΕιδών() As String
            Get
                Return ResourceManager.GetString("sqlUpdateΑριθμός1ΚινήσειςΕιδών", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΑναζήτησηΕίδουςΑπόΚωδικό() As String
            Get
                Return ResourceManager.GetString("sqlΑναζήτησηΕίδουςΑπόΚωδικό", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΑναζήτησηΕίδουςΑπόΠεριγραφή() As String
            Get
                Return ResourceManager.GetString("sqlΑναζήτησηΕίδουςΑπόΠεριγραφή", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΑναζήτησηΕναλλΜΜ() As String
            Get
                Return ResourceManager.GetString("sqlΑναζήτησηΕναλλΜΜ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΑναζήτησηΠελάτη() As String
            Get
                Return ResourceManager.GetString("sqlΑναζήτησηΠελάτη", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΚινήσειςΕιδώνΑναΣυναλλ() As String
            Get
                Return ResourceManager.GetString("sqlΚινήσειςΕιδώνΑναΣυναλλ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΤοGUIDΓραμμήςΤΤΑ() As String
            Get
                Return ResourceManager.GetString("sqlΤοGUIDΓραμμήςΤΤΑ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlΥπόλοιποΕίδους() As String
            Get
                Return ResourceManager.GetString("sqlΥπόλοιποΕίδους", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property timologia() As String
            Get
                Return ResourceManager.GetString("timologia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property αμέτρηταΕίδη() As String
            Get
                Return ResourceManager.GetString("αμέτρηταΕίδη", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΔιορθωτικέςΚινήσειςΕκκαθάριση() As String
            Get
                Return ResourceManager.GetString("ΔιορθωτικέςΚινήσειςΕκκαθάριση", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΕνημέρωσηΕκκρεμότηταςΣεΠηγαίαΠαραστατικά() As String
            Get
                Return ResourceManager.GetString("ΕνημέρωσηΕκκρεμότηταςΣεΠηγαίαΠαραστατικά", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΕνημέρωσηΠροσωρινώνΠοσοτήτων() As String
            Get
                Return ResourceManager.GetString("ΕνημέρωσηΠροσωρινώνΠοσοτήτων", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΕπιτρέπεταιΗδιαγραφήΤου() As String
            Get
                Return ResourceManager.GetString("ΕπιτρέπεταιΗδιαγραφήΤου", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΜετασχηματισμοίΑπό() As String
            Get
                Return ResourceManager.GetString("ΜετασχηματισμοίΑπό", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΜετασχηματισμόςΕναΠροςΕναΧωρίςΣύμπτυξηΓραμμώνΝαΜηνΜεταφερθούνΤαΣχόλια() As String
            Get
                Return ResourceManager.GetString("ΜετασχηματισμόςΕναΠροςΕναΧωρίςΣύμπτυξηΓραμμώνΝαΜηνΜεταφερθούνΤαΣχόλια", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΜετασχηματσιμόςΔιαγραφήΑχρηστων() As String
            Get
                Return ResourceManager.GetString("ΜετασχηματσιμόςΔιαγραφήΑχρηστων", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΝέοςΑριθμόςΠαραστατικούΧωρίςΤοΤρέχωνIDΠαρ() As String
            Get
                Return ResourceManager.GetString("ΝέοςΑριθμόςΠαραστατικούΧωρίςΤοΤρέχωνIDΠαρ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΠρότασηΓιαΜετασχηματισμό() As String
            Get
                Return ResourceManager.GetString("ΠρότασηΓιαΜετασχηματισμό", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property προτασηΠαραστατικουΔιορθωτικωνΑυξησηςΠοσοτητας() As String
            Get
                Return ResourceManager.GetString("προτασηΠαραστατικουΔιορθωτικωνΑυξησηςΠοσοτητας", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
