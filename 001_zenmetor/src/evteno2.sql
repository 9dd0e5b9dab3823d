-- evteno2: the tables, views and columns of the ERP database that 001-007 work on, as their typed DataSets,
-- TableAdapters and SQL texts declare them. The AADE tables and columns are not here: 001's database check
-- (ΑΑΔΕΑναβαθμισηΟλων) creates them at start. Loaded by scripts/services.sh into an empty database.

CREATE TABLE [dbo].[Είδη] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Είδη] PRIMARY KEY DEFAULT (newid()),
	[Κωδικός] nvarchar(20) NULL,
	[Περιγραφή] nvarchar(max) NULL,
	[ΕναλλακτικόςΚωδικός] nvarchar(20) NULL,
	[ΚατηγορίαGUID] uniqueidentifier NULL,
	[ΤιμήΠώλησηςΧ] decimal(30,6) NULL,
	[ΤιμήΠώλησηςΛ] decimal(30,6) NULL,
	[Ανενεργό] bit NULL,
	[ΜονάδαΜέτρησηςGUID] uniqueidentifier NULL,
	[ΚλάσηΦΠΑGUID] uniqueidentifier NULL,
	[Σχόλιο] ntext NULL,
	[ΤιμήΑγοράςΧρήστη] decimal(30,6) NULL,
	[Μαρκάπ] decimal(30,6) NULL,
	[ΕιδώνΧρωματολόγιοGUID] uniqueidentifier NULL,
	[ΕιδώνΜεγεθολόγιοGUID] uniqueidentifier NULL,
	[ΕχειΧρώμαΜέγεθος] bit NULL,
	[ΟμάδαΔέντρουGUID] uniqueidentifier NULL,
	[ΕιδώνΛογιστικήΟμάδαGUID] uniqueidentifier NULL,
	[ΕίδηΤμήμαΤαμειακήςGUID] uniqueidentifier NULL,
	[ΈχειΠαρτίδες] bit NULL,
	[ΕλάχιστηΠοσότητα] decimal(30,6) NULL,
	[ΕπιθυμητήΠοσότητα] decimal(30,6) NULL,
	[Υπόλοιπο] decimal(30,6) NULL,
	[Φωτογραφία] nvarchar(max) NULL,
	[Συντηθέμενο] bit NULL,
	[Θέση] nvarchar(50) NULL,
	[ΑλληΠεριγραφή] nvarchar(50) NULL,
	[ΈχειΚρατήσεις] bit NULL,
	[ΠοσοστόΚρατήσεων] decimal(30,6) NULL,
	[ΗμερομηνίαΜεταβολής] datetime NULL,
	[ΕιδώνΟμάδα1] uniqueidentifier NULL,
	[ΕιδώνΟμάδα2] uniqueidentifier NULL,
	[ΕιδώνΟμάδα3] uniqueidentifier NULL,
	[ΕιδώνΟμάδα4] uniqueidentifier NULL,
	[ΕιδώνΟμάδα5] uniqueidentifier NULL,
	[ΕιδώνΟμάδα6] uniqueidentifier NULL,
	[LastUpdate] datetime NULL DEFAULT (getdate()),
	[ΤελευταίαΤιμήΚτήσης] real NULL,
	[Εγγυοδοσία] uniqueidentifier NULL,
	[MarkUpShop] decimal(30,6) NULL,
	[ΔημοσίευσηShop] bit NULL,
	[ΤιμήΧShop] decimal(30,6) NULL,
	[Βάρος] decimal(30,6) NULL,
	[Μήκος] decimal(30,6) NULL,
	[Πλάτος] decimal(30,6) NULL,
	[Υψος] decimal(30,6) NULL,
	[ΜεγάληΠεριγραφή] nvarchar(max) NULL,
	[Real1] decimal(30,6) NULL,
	[Real2] decimal(30,6) NULL,
	[Real3] decimal(30,6) NULL,
	[Real4] decimal(30,6) NULL,
	[bit1] bit NULL,
	[bit2] bit NULL,
	[bit3] bit NULL,
	[bit4] bit NULL,
	[ΗμερομηνίαΕνημέρωσης] datetime NULL,
	[ΣυνδεδεμένοςΛογαριασμός] nvarchar(max) NULL,
	[ΕίναιΕγγυοδοσία] bit NULL,
	[ΣυνδεδεμένοςΛογαριασμόςGUID] uniqueidentifier NULL,
	[ΠεριγραφήΞενη] nvarchar(max) NULL,
	[Integer1] int NULL,
	[Integer2] int NULL,
	[Integer3] int NULL,
	[Integer4] int NULL,
	[AA] int IDENTITY(1,1) NOT NULL,
	[Κείμενο1] nvarchar(max) NULL,
	[Κείμενο2] nvarchar(max) NULL,
	[Κείμενο3] nvarchar(max) NULL,
	[Κείμενο4] nvarchar(max) NULL,
	[ΚωδικόςSearchAny] nvarchar(max) NULL,
	[ΠεριγραφήSearchAny] nvarchar(max) NULL,
	[Κείμενο5] nvarchar(max) NULL,
	[Κείμενο6] nvarchar(max) NULL,
	[Κείμενο7] nvarchar(max) NULL,
	[Κείμενο8] nvarchar(max) NULL,
	[Κείμενο9] nvarchar(max) NULL,
	[Κείμενο10] nvarchar(max) NULL,
	[Κείμενο11] nvarchar(max) NULL,
	[Κείμενο12] nvarchar(max) NULL,
	[Κείμενο13] nvarchar(max) NULL,
	[Κείμενο14] nvarchar(max) NULL,
	[Κείμενο15] nvarchar(max) NULL,
	[Κείμενο16] nvarchar(max) NULL,
	[Κείμενο17] nvarchar(max) NULL,
	[Κείμενο18] nvarchar(max) NULL,
	[Κείμενο19] nvarchar(max) NULL,
	[Κείμενο20] nvarchar(max) NULL,
	[ΚωδικόςSearchAnyΕναλλΚωδ] nvarchar(max) NULL,
	[ΤελΗμΑλλαγήςΤιμήςΠώλησης] datetime NULL,
	[ΚαθαρόΒάροςΚιβωτίου] decimal(18,6) NULL,
	[ΜικτόΒάροςΚιβωτίου] decimal(18,6) NULL,
	[ΠοσότηταΑνάΚιβώτιο] decimal(18,6) NULL,
	[Κείμενο21] nvarchar(max) NULL,
	[Κείμενο22] nvarchar(max) NULL,
	[Κείμενο23] nvarchar(max) NULL,
	[Κείμενο24] nvarchar(max) NULL,
	[Κείμενο25] nvarchar(max) NULL,
	[Κείμενο26] nvarchar(max) NULL,
	[Κείμενο27] nvarchar(max) NULL,
	[Κείμενο28] nvarchar(max) NULL,
	[Κείμενο29] nvarchar(max) NULL,
	[Κείμενο30] nvarchar(max) NULL,
	[Κείμενο31] nvarchar(max) NULL,
	[Κείμενο32] nvarchar(max) NULL,
	[Κείμενο33] nvarchar(max) NULL,
	[Κείμενο34] nvarchar(max) NULL,
	[Κείμενο35] nvarchar(max) NULL,
	[Κείμενο36] nvarchar(max) NULL,
	[Κείμενο37] nvarchar(max) NULL,
	[Κείμενο38] nvarchar(max) NULL,
	[Κείμενο39] nvarchar(max) NULL,
	[Κείμενο40] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΕναλλΜΜ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΕναλλΜΜ] PRIMARY KEY DEFAULT (newid()),
	[idΜονάδας] uniqueidentifier NULL,
	[ΑναλογίαΜεΒασική] real NULL,
	[idΕίδους] uniqueidentifier NULL,
	[Βασική] bit NULL,
	[ΠεριγραφήΜΜ] nvarchar(50) NULL,
	[Προτεινόμενη] bit NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΜονΜέτρ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΜονΜέτρ] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(max) NULL,
	[ΠεριγραφήΞενη] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΠρομηθευτές] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΠρομηθευτές] PRIMARY KEY DEFAULT (newid()),
	[ΚωδικοποίσήΤου] nvarchar(max) NULL,
	[ΠρομηθευτήςGUID] uniqueidentifier NULL,
	[Βασικός] bit NULL,
	[idΕίδους] uniqueidentifier NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΚλάσηΦΠΑ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΚλάσηΦΠΑ] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΚατηγορίες] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΚατηγορίες] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[ΕίδηBarCodes] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηBarCodes] PRIMARY KEY DEFAULT (newid()),
	[BarCode] nvarchar(max) NULL,
	[ΑναλογίαΜεΒασική] real NULL,
	[Βασικο] bit NULL,
	[idΕίδους] uniqueidentifier NULL
)
GO

CREATE TABLE [dbo].[ΑπογραφέςΕιδώνΕπικεφ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΑπογραφέςΕιδώνΕπικεφ] PRIMARY KEY DEFAULT (newid()),
	[Ημερομηνία] datetime NULL,
	[Παραστατικό] nvarchar(20) NULL,
	[Περιγραφή] nvarchar(max) NULL,
	[ΑποτίμησηΒάσει] int NULL,
	[ΛογιστικήΑπογραφή] bit NULL,
	[ΚωδΠαραστατικάΠαράμετροιGUID] uniqueidentifier NULL,
	[Κλείδωσε] bit NULL
)
GO

CREATE TABLE [dbo].[ΑπογραφέςΕιδώνΛεπτ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΑπογραφέςΕιδώνΛεπτ] PRIMARY KEY DEFAULT (newid()),
	[ΕπικεφGUID] uniqueidentifier NULL,
	[ΕίδουςGUID] uniqueidentifier NULL,
	[Ποσότητα] real NULL,
	[Τιμή] real NULL,
	[Αξία] real NULL,
	[ΚωδικόςΕίδους] nvarchar(max) NULL,
	[ΠεριγραφήΕίδους] nvarchar(max) NULL,
	[ΜονάδαΜέτρησης] nvarchar(max) NULL,
	[Σειρά] int NULL
)
GO

CREATE TABLE [dbo].[Παραστατικά] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Παραστατικά] PRIMARY KEY DEFAULT (newid()),
	[Αριθμός] bigint NULL,
	[ΣυναλλασσόμενοςGUID] uniqueidentifier NULL,
	[ΗμερομηνίαΔημιουργίας] datetime NULL,
	[ΗμερομηνίαΠαραστατικού] datetime NULL,
	[ΗμερομηνίαΕναρξηςΑποστολής] datetime NULL,
	[ΔιεύθυνσηΠαράδοσηςGUID] uniqueidentifier NULL,
	[ΔιεύθυνσηΠαράδοσης] nvarchar(max) NULL,
	[Παρατήρηση] ntext NULL,
	[Παραστατικό] nvarchar(20) NULL,
	[ΚωδικόςΠαραστατικούGUID] uniqueidentifier NULL,
	[Εκτυπωμένο] bit NULL,
	[Κλειδωμένο] bit NULL,
	[Αριθμημένο] bit NULL,
	[ΚατηγορίαΦΠΑGUID] uniqueidentifier NULL,
	[ΤρόποςΠληρωμήςGUID] uniqueidentifier NULL,
	[ΣκοπόςΔιακίνησης] nvarchar(50) NULL,
	[ΗμερομηνίαΕξόφλησης] datetime NULL,
	[ΣχετικήΕίσπραξηΠληρωμήΠαρGUID] uniqueidentifier NULL,
	[ΣεΕκκρεμότητα] bit NULL,
	[ΠροσΜετασχ] uniqueidentifier NULL,
	[ΕίναιΑκυρωμένο] bit NULL,
	[ΑριθμόςΑκυρωτικού] bigint NULL,
	[ΗμερομηνίαΑκυρωτικού] datetime NULL,
	[ΑκυρωτικόΠαραστατικό] nvarchar(20) NULL,
	[ΑξίαΚίνησηςΕιδών] decimal(30,6) NULL,
	[ΑξίαΚίνησηςΧρηματ] decimal(30,6) NULL,
	[ΑΠΧ_GUID] uniqueidentifier NULL,
	[ΠωλητήςID] uniqueidentifier NULL,
	[ΩραΑποστολής] datetime NULL,
	[ΑυτοκίνητοID] uniqueidentifier NULL,
	[ΕιδικόΚείμενο1] nvarchar(max) NULL,
	[ΕιδικόΚείμενο2] nvarchar(max) NULL,
	[Αιτιολογία] nvarchar(max) NULL,
	[ΚαθαρήΑξία] decimal(30,6) NULL,
	[ΑξίαΦΠΑ] decimal(30,6) NULL,
	[Κρατήσεις] decimal(30,6) NULL,
	[Πληρωτέο] decimal(30,6) NULL,
	[ΚρατήσειςGUID] uniqueidentifier NULL,
	[Flag1] bit NULL,
	[ΣΝGuid] uniqueidentifier NULL,
	[Συναλ1ΑποστολέαςGUID] uniqueidentifier NULL,
	[Συναλ2ΕντολέαςGUID] uniqueidentifier NULL,
	[Συναλ3ΠαραλήπτηςGUID] uniqueidentifier NULL,
	[Συναλ1ΑποστολέαςΧρέωση] bit NULL,
	[Συναλ2ΕντολέαςΧρέωση] bit NULL,
	[Συναλ3ΠαραλήπτηςΧρέωση] bit NULL,
	[Flag2] bit NULL,
	[Αξία1] real NULL,
	[ΑυτοκίνητοΣυναλλGUID] uniqueidentifier NULL,
	[Σχετικά] ntext NULL,
	[ΑριθμητήςΗμερολογίουGUID] uniqueidentifier NULL,
	[ΑριθμόςΗμερολογίου] int NULL,
	[ΠαραστατικόΗμερολογίου] nvarchar(20) NULL,
	[ΗμερομηνίαΗμερολογίου] datetime NULL,
	[flag3] bit NULL,
	[GuidForUpdate] uniqueidentifier NULL,
	[LastUpdate] datetime NULL DEFAULT (getdate()),
	[ΣυντΧρεώσηςΣυναλ] int NULL,
	[ΣυντΠίστωσηςΣυναλ] int NULL,
	[ΣυνδεδεμένοΠαραστGUID] uniqueidentifier NULL,
	[Συναλ4ΤελικόςΑγοραστήςGUID] uniqueidentifier NULL,
	[Κείμενο1] nvarchar(255) NULL,
	[Κείμενο2] nvarchar(255) NULL,
	[Κείμενο3] nvarchar(255) NULL,
	[Κείμενο4] nvarchar(255) NULL,
	[Ημερομηνία1] datetime NULL,
	[Ημερομηνία2] datetime NULL,
	[Ημερομηνία3] datetime NULL,
	[Ημερομηνία4] datetime NULL,
	[Αριθμός1] real NULL,
	[Αριθμός2] real NULL,
	[Αριθμός3] real NULL,
	[Αριθμός4] real NULL,
	[ΣυσκευασίαKόλα] real NULL,
	[ΣυσκευασίαΕίδος] nvarchar(30) NULL,
	[ΣυσκευασίαΠεριεχόμενο] nvarchar(30) NULL,
	[ΣυσκευασίαPicking] nvarchar(30) NULL,
	[ΑΠΧ_GUID_Από] uniqueidentifier NULL,
	[ΓΓΠΣΑριθμόςΦοροκάρτας] nvarchar(max) NULL,
	[AA] int IDENTITY(1,1) NOT NULL,
	[ΑκυρωτικόGUID] uniqueidentifier NULL,
	[Παραλαβών] nvarchar(50) NULL,
	[Εκδότης] nvarchar(50) NULL,
	[ΑρΚυκλΣυναλλ] nvarchar(50) NULL,
	[ΣυνολικήΠοσότητα] decimal(20,6) NULL,
	[ΕργουGUID] uniqueidentifier NULL,
	[ΤιμοκατάλογοςGUID] uniqueidentifier NULL,
	[Πόντοι] decimal(18,6) NULL
)
GO

CREATE TABLE [dbo].[ΚινήσειςΕιδών] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΚινήσειςΕιδών] PRIMARY KEY DEFAULT (newid()),
	[ΠαραστατικόGUID] uniqueidentifier NULL,
	[ΕίδουςGUID] uniqueidentifier NULL,
	[Ποσότητα] decimal(30,6) NULL,
	[Τιμή] decimal(30,6) NULL,
	[ΑξίαΕκπτωσης] decimal(30,6) NULL,
	[ΚατηγορίαΦΠΑΕιδώνGUID] uniqueidentifier NULL,
	[Αξία] decimal(30,6) NULL,
	[ΑξίαΦΠΑ] decimal(30,6) NULL,
	[ΤελικήΑξία] decimal(30,6) NULL,
	[Σχόλιο] nvarchar(max) NULL,
	[ΠοσοστόΕκπτωσης] decimal(30,6) NULL,
	[Σειρά] int NULL,
	[ΧρώμαGUID] uniqueidentifier NULL,
	[ΜέγεθοςGUID] uniqueidentifier NULL,
	[ΠαρτίδαςGUID] uniqueidentifier NULL,
	[ΑυτόματοΣχόλιοΓραμμής] nvarchar(100) NULL,
	[ΑΠΧ_GUID] uniqueidentifier NULL,
	[ΜονάδαΜέτρησηςGUID] uniqueidentifier NULL,
	[ΠοσότηταΜονάδαΜέτρησης] decimal(30,6) NULL,
	[ΠοσοστόΕκπτ1] decimal(30,6) NULL,
	[ΑξίαΕκπτ1] decimal(30,6) NULL,
	[ΕιδικόΚείμενο1] nvarchar(max) NULL,
	[ΕιδικόΚείμενο2] nvarchar(max) NULL,
	[ΠοσοστόΚρατήσεων] decimal(30,6) NULL,
	[ΑξίαΚρατήσεων] decimal(30,6) NULL,
	[ΕιδικήΑξία1] decimal(30,6) NULL,
	[ΕιδικήΑξία2] decimal(30,6) NULL,
	[ΕιδικήΑξία3] decimal(30,6) NULL,
	[Int1] int NULL,
	[ΣΝΕίδους] uniqueidentifier NULL,
	[ΤιμήΜονΜέτρησης] decimal(30,6) NULL,
	[LastUpdate] datetime NULL DEFAULT (getdate()),
	[Num1ForRecalc] decimal(30,6) NULL,
	[ΣυντΧρεώσηςΠοσότητας] int NULL,
	[ΣυντΠίστωσηςΠοσότητας] int NULL,
	[ΣυντΧρεώσηςΑξίας] int NULL,
	[ΣυντΠίστωσηςΑξίας] int NULL,
	[Ακυρωμένο] bit NULL,
	[Κείμενο1] nvarchar(255) NULL,
	[Κείμενο2] nvarchar(255) NULL,
	[Κείμενο3] nvarchar(255) NULL,
	[Κείμενο4] nvarchar(255) NULL,
	[Ημερομηνία1] datetime NULL,
	[Ημερομηνία2] datetime NULL,
	[Ημερομηνία3] datetime NULL,
	[Ημερομηνία4] datetime NULL,
	[Αριθμός1] decimal(30,6) NULL,
	[Αριθμός2] decimal(30,6) NULL,
	[Αριθμός3] decimal(30,6) NULL,
	[Αριθμός4] decimal(30,6) NULL,
	[ΚωδικόςΕίδους] nvarchar(max) NULL,
	[CE] bit NULL,
	[Ελεγχος] bit NULL,
	[ΕργουGUID] uniqueidentifier NULL,
	[ΣυνΚαθαρόΒάρος] decimal(20,6) NULL,
	[ΣυνΜικτόΒάρος] decimal(20,6) NULL,
	[Κόλα] decimal(20,6) NULL,
	[ΕίδηΚλάσηΦΠΑ] uniqueidentifier NULL,
	[Δώρο] bit NULL,
	[ΠεριγραφήΕίδους] nvarchar(100) NULL,
	[ΠεριγραφήΜονΜέτρησης] nvarchar(20) NULL,
	[ΑναλογίαΜονΜέτρησης] decimal(10,3) NULL,
	[ΣυνδεδεμένοςΛογαριασμός] nvarchar(20) NULL,
	[ΣυνΚαθαρόΒάροςΚιβωτίου] decimal(18,6) NULL,
	[ΣυνΜικτόΒάροςΚιβωτίου] decimal(18,6) NULL,
	[Σχόλια] nvarchar(max) NULL,
	[ΣυντΠοσότΠαραγγΠωλ] decimal(18,6) NULL,
	[ΣυντΠοσότΠαραγγΑγο] decimal(18,6) NULL,
	[Οξύτητα] decimal(18,6) NULL
)
GO

CREATE TABLE [dbo].[ΠαραστατικάΠαράμετροι] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΠαραστατικάΠαράμετροι] PRIMARY KEY DEFAULT (newid()),
	[Κωδικός] nvarchar(20) NULL,
	[Περιγραφή] nvarchar(50) NULL,
	[ΕναλΠεριγραφή] nvarchar(max) NULL,
	[ΑυτόματηΑρίθμηση] bit NULL,
	[ΚωδικόςΑριθμητήGUID] uniqueidentifier NULL,
	[Ανενεργό] bit NULL,
	[ΥποκατάστημαGUID] uniqueidentifier NULL,
	[Εκτύπωση] bit NULL,
	[ΦόρμαΕκτύπωσης] nvarchar(250) NULL,
	[Εκτυπωτής] nvarchar(250) NULL,
	[Αντίγραφα] int NULL,
	[ΟμάδαΠαραστατικώνGUID] uniqueidentifier NULL,
	[ΕπιρεάζειGUID] uniqueidentifier NULL,
	[ΣκοπόςΔιακίνησης] nvarchar(50) NULL,
	[ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες] bit NULL,
	[ΔιαγραφήΕνδιάμεσου] bit NULL,
	[Εκκρεμότητα] bit NULL,
	[ΚωδικόςΑριθμητήΑκυρωτικούGUID] uniqueidentifier NULL,
	[ΕκτύπωσηΣεΤαμειακή] bit NULL,
	[ΠελάτηςΛιανικήςGUID] uniqueidentifier NULL,
	[ΧρησημοποιείΤιμήΛιανικής] bit NULL,
	[ΑρχείοΤαμειακής] nvarchar(250) NULL,
	[ΦορητόΤερματικόGUID] uniqueidentifier NULL,
	[ΕίσπραξηGUID] uniqueidentifier NULL,
	[ΤρόποςΠληρωμήςΓιαΜετρητάGUID] uniqueidentifier NULL,
	[ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID] uniqueidentifier NULL,
	[ΑΠΧ_GUID] uniqueidentifier NULL,
	[ΧρήσηΑπόPOS] bit NULL,
	[Συστήματος] bit NULL,
	[ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής] bit NULL,
	[ΧρήσηΑπόPDAWiFi] bit NULL,
	[ΗμερολόγιοΛογιστικής] nvarchar(20) NULL,
	[ΛογαριασμόςΤαμείου] nvarchar(50) NULL,
	[ΜοντέλοΣύνδεσηςΓΛGUID] uniqueidentifier NULL,
	[ΣύνδεσηΜεΛογιστική] bit NULL,
	[ΕνεργοποίησηMarkup] bit NULL,
	[ΑποστολήSN] bit NULL,
	[ΠαραλαβήSN] bit NULL,
	[ΕνδοδιακίνησηSN] bit NULL,
	[ΑναλώσειςSN] bit NULL,
	[ΔαπάνεςSN] bit NULL,
	[ΚΕΠΥΟ] bit NULL,
	[Παραστατικό2GUID] uniqueidentifier NULL,
	[ΧρήσηΓιαΦορτωτικές] bit NULL,
	[ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις] bit NULL,
	[ΧρήσηΓιαΣυνεργείοΑυτοκινήτων] bit NULL,
	[Αυτοκίνητο] uniqueidentifier NULL,
	[ΧρήσηΓιαΗμερολόγιοΜεταφοράς] bit NULL,
	[ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής] bit NULL,
	[ΑφοράΕκπτωση] bit NULL,
	[ΣεΠαραστατικόΕσωτερικήςΔιακίνησης] uniqueidentifier NULL,
	[ΣυνδεδεμένοςΚωδΠαραστGUID] uniqueidentifier NULL,
	[ΠεριορισμόςΕιδώνΛογΟμάδων] bit NULL,
	[ΚατηγορίαΣυναλλασσομένων] uniqueidentifier NULL,
	[ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει] uniqueidentifier NULL,
	[Κείμενο1] nvarchar(40) NULL,
	[Κείμενο2] nvarchar(40) NULL,
	[Κείμενο3] nvarchar(40) NULL,
	[Κείμενο4] nvarchar(40) NULL,
	[Κείμενο5] nvarchar(40) NULL,
	[ΔημιουργείΕξόφληση] bit NULL,
	[ΓΓΠΣΚωδικός] nvarchar(max) NULL,
	[ΓΓΠΣΣειράΘεώρησης] nvarchar(max) NULL,
	[ΠεριγραφήΠαραστατικού] nvarchar(max) NULL,
	[ΣυντελεστήςΕσόδωνΕξόδων] int NULL,
	[ΓιαΠαραλαβήΑπόInternet] bit NULL,
	[ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού] nvarchar(max) NULL,
	[ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής] nvarchar(max) NULL,
	[ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις] int NULL,
	[ΤύποςΣυναλλαγής] int NULL,
	[ΣΝΤαμειακήςΜηχανής] nvarchar(max) NULL,
	[ΠαραγωγήςΠαραλαβή] bit NULL,
	[ΠαραγωγήςΑνάλωση] bit NULL,
	[ΠαραγωγήςΑνάλωση2] bit NULL,
	[ΠαραγωγήςΠαραγωγή] bit NULL,
	[ΜηΤιμολογημένα] bit NULL,
	[ΑνεκτέλεστεςΠαραγγελίες] bit NULL,
	[ΥποχρεωτικήΕμφάνισηΤρΠληρωμής] bit NULL,
	[ΧρήσηΣΔΑ] bit NULL,
	[ΧρήσηΣΔΕ] bit NULL,
	[ΠροειδοποίησηΓιαΊδιώτης] int NULL,
	[ΠρόσημοΠόντων] decimal(30,6) NULL,
	[ΜηΤιμολογημένα1] int NULL,
	[ΑνεκτέλεστεςΠαραγγελίες1] int NULL,
	[ΧρΛογαριασμόςGUID] uniqueidentifier NULL,
	[ΦόρμαΧρηματοοικονομικών] int NULL,
	[ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής] nvarchar(max) NULL,
	[ΧρήματαΚαταστάσεις] uniqueidentifier NULL
)
GO

CREATE TABLE [dbo].[ΠαραστατικάΠαράμετροιΕπιρεάζουν] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΠαραστατικάΠαράμετροιΕπιρεάζουν] PRIMARY KEY DEFAULT (newid()),
	[Ποσότητα] int NULL,
	[ΠαραστατικόGUID] uniqueidentifier NULL,
	[Περιγραφή] nvarchar(50) NULL,
	[ΑποθήκηςΑγορώνΚαθαρήΑξία] int NULL,
	[ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών] int NULL,
	[ΑποθήκηςΑγορώνΠοσότητα] int NULL,
	[ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών] int NULL,
	[ΑποθήκηςΚαθαρήΑξία] int NULL,
	[ΑποθήκηςΠίστωσηΑξία] int NULL,
	[ΑποθήκηςΠίστωσηΠοσότητα] int NULL,
	[ΑποθήκηςΠοσότητα] int NULL,
	[ΑποθήκηςΠωλήσεωνΚαθαρήΑξία] int NULL,
	[ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών] int NULL,
	[ΑποθήκηςΠωλήσεωνΠοσότητα] int NULL,
	[ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών] int NULL,
	[ΑποθήκηςΧρέωσηΑξία] int NULL,
	[ΑποθήκηςΧρέωσηΠοσότητα] int NULL,
	[ΣυναλλασΑγορώνΚαθαρήΑξία] int NULL,
	[ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών] int NULL,
	[ΣυναλλασΑγορώνΤελικήΑξία] int NULL,
	[ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών] int NULL,
	[ΣυναλλασΠίστωση] int NULL,
	[ΣυναλλασΠωλήσεωνΚαθαρήΑξία] int NULL,
	[ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών] int NULL,
	[ΣυναλλασΠωλήσεωνΤελικήΑξία] int NULL,
	[ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών] int NULL,
	[ΣυναλλασΧρέωση] int NULL,
	[ΣυναλλασΛοιπέςΠιστώσεις] int NULL,
	[ΣυναλλασΛοιπέςΧρεώσεις] int NULL,
	[ΕπιρεάζειΚτήσεις] bit NULL,
	[ΕπιρεάζειΑναλώσεις] bit NULL,
	[ΑφοράΕκπτωση] bit NULL,
	[ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών] int NULL,
	[ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών] int NULL
)
GO

CREATE TABLE [dbo].[AppParams] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_AppParams] PRIMARY KEY DEFAULT (newid()),
	[Τίτλος1] nvarchar(100) NULL,
	[Τίτλος2] nvarchar(100) NULL,
	[Διεύθυνση1] nvarchar(100) NULL,
	[Διεύθυνση2] nvarchar(100) NULL,
	[ΤΚ] nvarchar(100) NULL,
	[Πόλη] nvarchar(100) NULL,
	[Περιοχή] nvarchar(100) NULL,
	[Τηλέφωνο] nvarchar(50) NULL,
	[ΔΟΥ] nvarchar(50) NULL,
	[ΑΦΜ] nvarchar(100) NULL,
	[DataBaseVersion] nvarchar(50) NULL,
	[ΠαραστGUIDΧρέωσηςΣυναλ] uniqueidentifier NULL,
	[ΠαραστGUIDΠίστωσηςΣυναλ] uniqueidentifier NULL,
	[ΠαραστGUIDΑπογραφΑποθ] uniqueidentifier NULL,
	[GUIDΣυναλΕμείς] uniqueidentifier NULL,
	[ΠαραστGUIDΔιορθωτικήΑποθ] uniqueidentifier NULL,
	[ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών] int NULL,
	[ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ] int NULL,
	[ΟμάδαΜενού] nvarchar(50) NULL,
	[ΥποκατάστημαGUID] uniqueidentifier NULL,
	[ΠαραστGUIDΣύνθεση] uniqueidentifier NULL,
	[ΚωδικόςΔΟΥ] nvarchar(20) NULL,
	[ΔεκαδικάΠοσοτήτων] int NULL,
	[ΔεκαδικάΤιμών] int NULL,
	[ΔεκαδικάΑξιών] int NULL,
	[ΔεκαδικάΠοσοστών] int NULL,
	[ΑυτόματηΔιόρθωσηΕλληνικών] bit NULL,
	[ΛογιστικοποίησηΕως] datetime NULL,
	[ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής] int NULL,
	[ΕλεγχοςΥπολοίπουΕίδους] int NULL,
	[ΕλεγχοςΥπολοίπουΠαρτίδας] int NULL,
	[ΕλεγχοςΗμερομηνίαςΠαρτίδας] int NULL,
	[ΕλεγχοςΥπολοίπουΣΝ] int NULL,
	[ΕλεγχοςΥπολοίπουΣυναλ] int NULL,
	[ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα] int NULL,
	[ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού] int NULL,
	[ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού] int NULL,
	[ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού] int NULL,
	[ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού] int NULL,
	[ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού] int NULL,
	[ΔιαχωριστικόΛογαριασμώνΛογιστικής] nvarchar(1) NULL,
	[ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ] bit NULL,
	[ΑρθραΚαιΑπόΤαΑκυρωμένα] bit NULL,
	[ΟχιΕλληνικάΣτονΚωδικόΕίδους] bit NULL,
	[ΧρήσηΤιμοκαταλόγων] bit NULL,
	[ΧρήσηΚρατήσεων] bit NULL,
	[ΠεριγραφήΜονΜέτρησης] nvarchar(20) NULL,
	[ΧρήσηΑυτοκινήτων] bit NULL,
	[ΧρήσηΣειριακών] bit NULL,
	[ΧρήσηΠαρτίδων] bit NULL,
	[ΧρήσηWiFiΜετρήσεων] bit NULL,
	[ΧρήσηΕιδώνDropDown] bit NULL,
	[ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους] bit NULL,
	[ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους] bit NULL,
	[ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους] bit NULL,
	[ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους] bit NULL,
	[ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους] bit NULL,
	[ΤιμήΠόντου] decimal(30,6) NULL,
	[DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx] nvarchar(max) NULL,
	[DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας] nvarchar(max) NULL,
	[DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς] nvarchar(max) NULL,
	[DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx] nvarchar(max) NULL,
	[ΠοσοστόΈκπτωσηςΣεΠόντους] decimal(30,6) NULL,
	[ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών] bit NULL,
	[ΕνεργοποίησηΩςPrinterServerΠαραστατικών] bit NULL,
	[ΑΦΜΚωδικόςΕισόδου] nvarchar(max) NULL,
	[ΑΦΜΚωδικόςΧρήστη] nvarchar(max) NULL,
	[ΑΦΜΜας] nvarchar(max) NULL,
	[ΕντολήΥπολογισμούΠόντωνSQLfileName] nvarchar(max) NULL,
	[ΕίδοςΓιαΠόντους] uniqueidentifier NULL,
	[ΚωδΠαραστατικούΕξαργύρωσηςΠόντων] uniqueidentifier NULL,
	[email_serverSMTP] nvarchar(max) NULL,
	[email_user] nvarchar(max) NULL,
	[email_password] nvarchar(max) NULL,
	[email_enableSSL] bit NULL,
	[Teltevia_wc] nvarchar(max) NULL
)
GO

-- The one row of the application's parameters: codes typed with "?" numbered to 5 digits, two decimals.
INSERT INTO [dbo].[AppParams] ([ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών], [ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ], [ΔεκαδικάΠοσοτήτων], [ΔεκαδικάΤιμών], [ΔεκαδικάΑξιών], [ΔεκαδικάΠοσοστών])
VALUES (5, 5, 2, 2, 2, 2)
GO

CREATE TABLE [dbo].[Συναλλασσόμενοι] (
	[Ανενεργός] bit NULL,
	[ΔΟΥGUID] uniqueidentifier NULL,
	[Επωνυμία] nvarchar(50) NULL,
	[ΚατηγορίαGUID] uniqueidentifier NULL,
	[WebSite] nvarchar(250) NULL,
	[Τηλέφωνα] nvarchar(50) NULL,
	[Τηλέφωνο] nvarchar(50) NULL,
	[ΕναλΚωδικός] nvarchar(20) NULL,
	[Fax] nvarchar(50) NULL,
	[Διεύθυνση] nvarchar(50) NULL,
	[Σχόλια] nvarchar(max) NULL,
	[ΤρόποςΠληρωμήςGUID] uniqueidentifier NULL,
	[Επάγγελμα] nvarchar(250) NULL,
	[ΔΟΥ] nvarchar(250) NULL,
	[Υπόλοιπο] real NULL,
	[ΠωλητήςID] uniqueidentifier NULL,
	[Ποσοστό] decimal(30,6) NULL,
	[ΛογαριασμόςΓενΛογΩςΠελάτης] nvarchar(50) NULL,
	[ΛογαριασμόςΓενΛογΩςΠρομηθευτής] nvarchar(50) NULL,
	[ΗμερομηνίαΜεταβολής] datetime NULL,
	[ΤιμοκατάλογοςΠωλGUID] uniqueidentifier NULL,
	[ΤιμοκατάλογοςΑγοGUID] uniqueidentifier NULL,
	[ΕξαιρείταιΚΕΠΥΟ] bit NULL,
	[ΚινητόΤηλ] nvarchar(40) NULL,
	[Ομάδα1] uniqueidentifier NULL,
	[Νομός] nvarchar(40) NULL,
	[email] nvarchar(100) NULL,
	[ΕιδικόςΤιμοκατάλογος] uniqueidentifier NULL,
	[ΟριοΠίστωσης] decimal(30,6) NULL,
	[ΕλεγχοςΠλαφόν] int NULL,
	[ΣτοιχείαΤραπεζών] nvarchar(max) NULL,
	[Αριθμός1] decimal(30,6) NULL,
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Συναλλασσόμενοι] PRIMARY KEY DEFAULT (newid()),
	[Πόλη] nvarchar(50) NULL,
	[ΚατηγορίαΦΠΑGUID] uniqueidentifier NULL,
	[ΑΦΜ] nvarchar(50) NULL,
	[ΤΚ] nvarchar(50) NULL,
	[Κωδικός] nvarchar(20) NULL,
	[Αριθμός2] decimal(30,6) NULL,
	[Αριθμός3] decimal(30,6) NULL,
	[Αριθμός4] decimal(30,6) NULL,
	[Αριθμός5] decimal(30,6) NULL,
	[Κείμενο1] nvarchar(40) NULL,
	[Κείμενο2] nvarchar(40) NULL,
	[Κείμενο3] nvarchar(40) NULL,
	[Κείμενο4] nvarchar(40) NULL,
	[Κείμενο5] nvarchar(40) NULL,
	[Πίνακας1] nvarchar(40) NULL,
	[Πίνακας2] nvarchar(40) NULL,
	[Πίνακας3] nvarchar(40) NULL,
	[Πίνακας4] nvarchar(40) NULL,
	[Πίνακας5] nvarchar(40) NULL,
	[Ημερομηνία1] datetime NULL,
	[Ημερομηνία2] datetime NULL,
	[Ημερομηνία3] datetime NULL,
	[Ημερομηνία4] datetime NULL,
	[Ημερομηνία5] datetime NULL,
	[Αριθμός6] decimal(30,6) NULL,
	[Αριθμός7] decimal(30,6) NULL,
	[Αριθμός8] decimal(30,6) NULL,
	[Αριθμός9] decimal(30,6) NULL,
	[Αριθμός10] decimal(30,6) NULL,
	[Κείμενο6] nvarchar(40) NULL,
	[Κείμενο7] nvarchar(40) NULL,
	[Κείμενο8] nvarchar(40) NULL,
	[Κείμενο9] nvarchar(40) NULL,
	[Κείμενο10] nvarchar(40) NULL,
	[Πίνακας6] nvarchar(40) NULL,
	[Πίνακας7] nvarchar(40) NULL,
	[Πίνακας8] nvarchar(40) NULL,
	[Πίνακας9] nvarchar(40) NULL,
	[Πίνακας10] nvarchar(40) NULL,
	[Ημερομηνία6] datetime NULL,
	[Ημερομηνία7] datetime NULL,
	[Ημερομηνία8] datetime NULL,
	[Ημερομηνία9] datetime NULL,
	[Ημερομηνία10] datetime NULL,
	[ΚεντρικόGUID] uniqueidentifier NULL,
	[ΗμερομηνίαΑνοίγματος] datetime NULL,
	[ΓΓΠΣΑριθμόςΦοροκάρτας] nvarchar(max) NULL,
	[ΚλειδίΕπικοινωνίαςGUID] uniqueidentifier NULL,
	[Χώρα] nvarchar(max) NULL,
	[ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις] int NULL,
	[ΣυναλλΟμάδαGUID] uniqueidentifier NULL,
	[ΣυναλλΚατηγορίαGUID] uniqueidentifier NULL,
	[ΣυναλλΥποκατηγορίαGUID] uniqueidentifier NULL,
	[LastUpdate] datetime NULL DEFAULT (getdate()),
	[Αριθμός11] decimal(30,6) NULL,
	[Αριθμός12] decimal(30,6) NULL,
	[Αριθμός13] decimal(30,6) NULL,
	[Αριθμός14] decimal(30,6) NULL,
	[Αριθμός15] decimal(30,6) NULL,
	[Αριθμός16] decimal(30,6) NULL,
	[Αριθμός17] decimal(30,6) NULL,
	[Αριθμός18] decimal(30,6) NULL,
	[Αριθμός19] decimal(30,6) NULL,
	[ΕχειΚάρταΜέλους] bit NULL,
	[ΚωδικόςSearchAny] nvarchar(max) NULL,
	[ΕπωνυμίαSearchAny] nvarchar(max) NULL,
	[ΜόνοΓιαΔιακίνησηΕιδών] bit NULL,
	[ΜόνοΤαΕίδηΤουΤιμοκαταλόγου] bit NULL,
	[Υπεύθυνος] nvarchar(max) NULL,
	[ΕίδηΦασόνΕπικGUID] uniqueidentifier NULL,
	[ΛογιστικήΟμάδαGUID] uniqueidentifier NULL,
	[Ίδιώτης] bit NULL,
	[ΌριοΠόντων] decimal(30,6) NULL,
	[dt] timestamp NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΑποθήκες] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΑποθήκες] PRIMARY KEY DEFAULT (newid()),
	[ΚωδικόςΑΠΧ] int NULL,
	[ΠεριγραφήΑΠΧ] nvarchar(100) NULL,
	[Διεύθυνση] nvarchar(100) NULL,
	[ΤΚ_ΑΠΧ] nvarchar(10) NULL,
	[ΠόληΑΠΧ] nvarchar(50) NULL,
	[ΤηλΑΠΧ] nvarchar(50) NULL,
	[PublID] int NULL,
	[TreeID] int NULL,
	[AA] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[Αυτοκίνητα] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Αυτοκίνητα] PRIMARY KEY DEFAULT (newid()),
	[ΑρΚυκλοφορίας] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΣυναλλΕίδηΤιμοκΕπικ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΣυναλλΕίδηΤιμοκΕπικ] PRIMARY KEY DEFAULT (newid()),
	[dt] timestamp NULL,
	[Περιγραφή] nvarchar(100) NULL,
	[ΗμερομηνίαΕναρξης] datetime NULL,
	[ΗμερομηνίαΛήξης] datetime NULL,
	[ΣυναλGUID] uniqueidentifier NULL,
	[ΠωλήσειςΑγορές] nvarchar(10) NULL,
	[Int1] int NULL
)
GO

CREATE TABLE [dbo].[Πωλητές] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Πωλητές] PRIMARY KEY DEFAULT (newid()),
	[Όνομα] nvarchar(250) NULL,
	[Τηλέφωνα] nvarchar(100) NULL,
	[Παρατηρήσεις] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[FT_ΣΔΑ_Επικεφαλίδα] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_FT_ΣΔΑ_Επικεφαλίδα] PRIMARY KEY DEFAULT (newid()),
	[ΦορητόΤερματικόGUID] uniqueidentifier NULL,
	[ΑιτιολογίαΣΔΑ] ntext NULL,
	[ΠαραστατικάΑριθμοίΑπόΕως] ntext NULL,
	[Ημερομηνία] datetime NULL,
	[ΑριθμόςΚυκλοφορίας] nvarchar(max) NULL,
	[ΩραΑποστολής] datetime NULL,
	[ΩραΕπιστροφής] datetime NULL,
	[Αριθμός] int NULL,
	[ΠωλητήςGUID] uniqueidentifier NULL,
	[ΑυτοκίνητοGUID] uniqueidentifier NULL,
	[ΕνιαίοΑπό] int NULL,
	[ΕνιαίοΕώς] int NULL,
	[ΛοιπάΈξοδα] real NULL,
	[Ονομα] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[ΤρόποιΠληρωμής] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΤρόποιΠληρωμής] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(max) NULL,
	[ΕμφάνισηΚίνησηςΕίσπραξης] bit NULL,
	[ΠαραστατικούΚωδικόςGUID] uniqueidentifier NULL,
	[ΗμέρεςΕξόφλησης] int NULL,
	[ΠαραστατικούΚωδικόςGUIDΑγορών] uniqueidentifier NULL
)
GO

CREATE TABLE [dbo].[ΠαραστατικάΠαράμετροιΛεπτΕκτ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΠαραστατικάΠαράμετροιΛεπτΕκτ] PRIMARY KEY DEFAULT (newid()),
	[LastUpdate] datetime NULL DEFAULT (getdate()),
	[ΠαραστατικάΠαράμετροιGUID] uniqueidentifier NULL,
	[τίτλοςΑντιγράφου] nvarchar(max) NULL,
	[ΑντίγραφοΛεκτικό] nvarchar(max) NULL,
	[ΦόρμαΕκτύπωσης] nvarchar(max) NULL,
	[Εκτυπωτής] nvarchar(max) NULL,
	[Αντίγραφα] int NULL,
	[Σειρά] int NULL,
	[ΣεΕκτυπωτή] bit NULL,
	[ΣεEmail] bit NULL,
	[ΣεPdf] bit NULL,
	[pdf_Φάκελος] nvarchar(max) NULL,
	[ΠεριγραφήΕντύπου] nvarchar(max) NULL,
	[ΝαΕκτυπωθεί] bit NULL
)
GO

CREATE TABLE [dbo].[ΧρήματαΚινήσεις] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΧρήματαΚινήσεις] PRIMARY KEY DEFAULT (newid()),
	[ΠαραστατικόGUID] uniqueidentifier NULL,
	[ΧρήματαGUID] uniqueidentifier NULL,
	[ΗμερομηνίαΛήξης] datetime NULL,
	[Αιτιολογία] nvarchar(max) NULL,
	[ΑριθμόςΑξιογράφου] nvarchar(max) NULL,
	[ΤράπεζαGUID] uniqueidentifier NULL,
	[Αξία] decimal(30,6) NULL,
	[LastUpdate] datetime NULL DEFAULT (getdate()),
	[ΧρΛογαριασμόςGUID] uniqueidentifier NULL,
	[ΧρΛογαριασμόςΑπόGUID] uniqueidentifier NULL,
	[ΑνεξόφλητηΑξία] decimal(30,6) NULL,
	[Σχόλιο] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[Χρήματα] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Χρήματα] PRIMARY KEY DEFAULT (newid()),
	[ΣτοιχείαΕκδότη] ntext NULL,
	[ΗμερομηνίαΕκδοσης] datetime NULL,
	[ΗμερομηνίαΛήξης] datetime NULL,
	[Αριθμός] nvarchar(max) NULL,
	[Τράπεζας] uniqueidentifier NULL,
	[Αξία] real NULL,
	[ΕκδότηςGUID] uniqueidentifier NULL,
	[ΚατάστασηGUID] uniqueidentifier NULL,
	[ΧρήματαΕίδοςGUID] uniqueidentifier NULL,
	[ΤράπεζαςGUID] uniqueidentifier NULL,
	[ΤίποταΕίσπραξηΠληρωμή] int NULL,
	[ΔικήΜας] bit NULL,
	[Εξοφλημένο] bit NULL,
	[Ακυρωμένο] bit NULL,
	[ψηφιοποιημένοΑρχείο] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[ΧρήματαΕίδη] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΧρήματαΕίδη] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL,
	[ΛογαριασμόςΧρέωσης] nvarchar(50) NULL,
	[ΛογαριασμόςΠίστωσης] nvarchar(50) NULL,
	[ΕιδώνΛογιστικήΟμάδαGUID] uniqueidentifier NULL
)
GO

CREATE TABLE [dbo].[ΕίδηΚατΦΠΑ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕίδηΚατΦΠΑ] PRIMARY KEY DEFAULT (newid()),
	[ΣυναλΚατΦΠΑ] uniqueidentifier NULL,
	[Ποσοστό] real NULL,
	[ΕίδηΚλάσηΦΠΑ] uniqueidentifier NULL
)
GO

CREATE TABLE [dbo].[ΣυναλΚατΦΠΑ] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΣυναλΚατΦΠΑ] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΣυναλΚατηγορίες] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΣυναλΚατηγορίες] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΣυναλλΟμάδα] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΣυναλλΟμάδα] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΠαραστατικάΟμάδα] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΠαραστατικάΟμάδα] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΕιδώνΛογιστικήΟμάδα] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΕιδώνΛογιστικήΟμάδα] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΜοντέλοΣύνδεσηςΜεΛογιστική] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΜοντέλοΣύνδεσηςΜεΛογιστική] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[Αριθμητές] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Αριθμητές] PRIMARY KEY DEFAULT (newid()),
	[Κωδικός] nvarchar(20) NULL,
	[Αριθμός] bigint NULL,
	[ΕλεγχοςΗμερομηνιακήςΔιαδοχής] bit NULL,
	[ΕλεγχοςΕκτύπωσης] bit NULL,
	[ΕλεγχοςΔιαγραφής] bit NULL
)
GO

CREATE TABLE [dbo].[ΧρήματαΛογαριασμοί] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΧρήματαΛογαριασμοί] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL,
	[Ανενεργός] bit NULL
)
GO

CREATE TABLE [dbo].[ΧρήματαΚαταστάσεις] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΧρήματαΚαταστάσεις] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[Τράπεζες] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Τράπεζες] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[ΚινήσειςΕιδώνΜετασχηματισμοί] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΚινήσειςΕιδώνΜετασχηματισμοί] PRIMARY KEY DEFAULT (newid()),
	[ΑπόΚινήσειςΕιδώνGUID] uniqueidentifier NULL,
	[ΣεΚινήσειςΕιδώνGUID] uniqueidentifier NULL,
	[ΝέουΠαραστατικούGUID] uniqueidentifier NULL,
	[Ποσότητα] decimal(30,6) NULL,
	[ΠοσότηταΠροσωρινή] decimal(30,6) NULL
)
GO

CREATE TABLE [dbo].[ΛογαριασμοίΕπικΚινήσεις] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΛογαριασμοίΕπικΚινήσεις] PRIMARY KEY DEFAULT (newid()),
	[ΔενΕπιτρέπεταιτροποποίησηΤουΠηγαίουΠαραστατικού] bit NULL,
	[ΑΑΟριστικούΆρθρου] int NULL,
	[Ημερομηνία] datetime NULL
)
GO

CREATE TABLE [dbo].[Παρτίδες] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Παρτίδες] PRIMARY KEY DEFAULT (newid()),
	[Κωδικός] nvarchar(100) NULL
)
GO

CREATE TABLE [dbo].[Κρατήσεις] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_Κρατήσεις] PRIMARY KEY DEFAULT (newid()),
	[Περιγραφή] nvarchar(50) NULL,
	[Ποσοστό] real NULL
)
GO

CREATE TABLE [dbo].[AppDataJobs] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_AppDataJobs] PRIMARY KEY DEFAULT (newid()),
	[ΟνομαMaster] nvarchar(max) NULL,
	[IDRowOfMaster] uniqueidentifier NULL,
	[DateTimeIs] datetime NULL,
	[IDΠαραστατικό] uniqueidentifier NULL,
	[PCName] nvarchar(max) NULL,
	[KindOfJob] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[AppPCs] (
	[PCName] nvarchar(250) NULL,
	[onLine] bit NULL
)
GO

CREATE TABLE [dbo].[ΑΑΔΕΚατηγορίαΚρατήσεων] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK_ΑΑΔΕΚατηγορίαΚρατήσεων] PRIMARY KEY DEFAULT (newid()),
	[LastUpdate] datetime NULL DEFAULT (getdate())
)
GO

CREATE TABLE [dbo].[_tmp] (
	[id] uniqueidentifier NOT NULL CONSTRAINT [PK__tmp] PRIMARY KEY DEFAULT (newid()),
	[ΠαραστατικούGUID] uniqueidentifier NULL,
	[ΕίδουςGUID] uniqueidentifier NULL,
	[ΚωδικόςΕίδους] nvarchar(20) NULL,
	[ΠεριγραφήΕίδους] nvarchar(max) NULL,
	[ΗμερομηνίαΠαραστατικού] datetime NULL,
	[ΚωδικόςΠαραστατικού] nvarchar(20) NULL,
	[Περιγραφή] nvarchar(50) NULL,
	[Παραστατικό] nvarchar(20) NULL,
	[Αριθμός] bigint NULL,
	[ΧρέωσηΠοσότητα] decimal(30,6) NULL,
	[ΠίστωσηΠοσότητα] decimal(30,6) NULL,
	[ΓραμμήςΠοσότητα] decimal(30,6) NULL,
	[ΓραμμήςΑξία] decimal(30,6) NULL,
	[ΕπιρεάζειΚτήσεις] bit NULL,
	[Επωνυμία] nvarchar(50) NULL,
	[Παραλήπτης] nvarchar(50) NULL,
	[Παρτίδα] nvarchar(100) NULL,
	[ΛήξηΠαρτίδας] datetime NULL,
	[Τιμή] decimal(30,6) NULL,
	[ΑΦΜ] nvarchar(50) NULL,
	[ΑΦΜΠαραλήπτη] nvarchar(50) NULL,
	[ΠοοδευτικόΥπόλοιπο] decimal(30,6) NULL,
	[ΣυναλλασσόμενοςGUID] uniqueidentifier NULL,
	[Ημερομηνία Παραστατικού] datetime NULL,
	[Περιγραφή κίνησης] nvarchar(50) NULL,
	[Χρέωση] decimal(38,6) NULL,
	[Πίστωση] decimal(38,6) NULL,
	[Προοδευτικό υπόλοιπο] decimal(3,2) NULL,
	[Αιτιολογία] nvarchar(max) NULL,
	[ΔιεύθυνσηΠαράδοσης] nvarchar(max) NULL,
	[AA] int NULL
)
GO

-- A party's balance: the signed value of its documents that are not cancelled.
CREATE VIEW [dbo].[ΣυναλλΥπόλοιπα]
AS
SELECT ΣυναλλασσόμενοςGUID,
	SUM((ISNULL(ΑξίαΚίνησηςΕιδών, 0) + ISNULL(ΑξίαΚίνησηςΧρηματ, 0)) * (ISNULL(ΣυντΧρεώσηςΣυναλ, 0) - ISNULL(ΣυντΠίστωσηςΣυναλ, 0))) AS Υπόλοιπο
FROM dbo.Παραστατικά
WHERE ISNULL(ΕίναιΑκυρωμένο, 0) = 0
GROUP BY ΣυναλλασσόμενοςGUID
GO

-- A party's movements: each document's charge and credit.
CREATE VIEW [dbo].[ΣυναλΚίνηση]
AS
SELECT ΣυναλλασσόμενοςGUID AS idΣυναλ, ΗμερομηνίαΠαραστατικού,
	(ISNULL(ΑξίαΚίνησηςΕιδών, 0) + ISNULL(ΑξίαΚίνησηςΧρηματ, 0)) * ISNULL(ΣυντΧρεώσηςΣυναλ, 0) AS Σ_ΣύνολοΧρέωσης,
	(ISNULL(ΑξίαΚίνησηςΕιδών, 0) + ISNULL(ΑξίαΚίνησηςΧρηματ, 0)) * ISNULL(ΣυντΠίστωσηςΣυναλ, 0) AS Σ_ΣύνολοΠίστωσης
FROM dbo.Παραστατικά
WHERE ISNULL(ΕίναιΑκυρωμένο, 0) = 0
GO
