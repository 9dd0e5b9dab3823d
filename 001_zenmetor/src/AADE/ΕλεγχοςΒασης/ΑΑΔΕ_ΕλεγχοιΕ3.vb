' Keeps a database table of allowed triples up to date; each triple pairs a document-type code
' such as "1.1" with a category value such as "category1_3" and a code such as "E3_563". Ελεγχος
' first makes sure the table exists, then works through a fixed, ordered script of calls to
' καταχωρησε and διεγραψε. καταχωρησε inserts a triple only when no identical row exists, and
' διεγραψε removes every row that matches a triple. Both helpers build one SQL statement from a
' text template, double single quotes and run it through a new FensaRo.MdlExecuteSQL on
' My.Settings.Evteno2ConnectionString. The only shared state is the table itself, so the whole
' script can be run again, and the order of calls decides the final contents because a later call
' can undo an earlier one.
Imports System.Data.SqlClient
Imports zenmetor.ΕλεγχοςΒασης

Namespace ΑΑΔΕ.ΕλεγχοςΒασης
''' <summary>
''' Holds no data of its own besides the dispose flag. The row values are literals inside Ελεγχος,
''' and each helper builds, runs and releases its own database object, so nothing carries over
''' between calls. Implementing IDisposable lets callers wrap an instance in a Using block, but
''' disposing it releases nothing.
''' </summary>
Friend Class ΑΑΔΕ_ΕλεγχοιΕ3 : Implements IDisposable


    ''' <summary>
    ''' Table name handed to ελεγχοςΔημιουργιαΠινακα together with the three column constants below,
    ''' in that order. The SQL templates in καταχωρησε and διεγραψε spell the same table and column
    ''' names out literally, so renaming any of these constants alone would leave the inserts and
    ''' deletes aimed at the old names.
    ''' </summary>
    Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3"
    ''' <summary>
    ''' First column. It receives the first argument of καταχωρησε and διεγραψε, the document-type
    ''' code such as "1.1", "5.2" or "14.31".
    ''' </summary>
    Const _1_Ονομα1Πεδίου As String = "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού"
    ''' <summary>
    ''' Second column. The SQL writes the second argument, values such as "category1_5" or
    ''' "category2_4", into this column.
    ''' </summary>
    Const _2_Ονομα2Πεδίου As String = "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων"
    ''' <summary>
    ''' Third column, which receives the third argument, such as "E3_562", "VAT_361" or an empty
    ''' string. The name _3_Ονομα2Πεδίου is used as it stands even though it holds the third column.
    ''' </summary>
    Const _3_Ονομα2Πεδίου As String = "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων"

    ''' <summary>
    ''' Calls ελεγχοςΔημιουργιαΠινακα first because every insert and delete below names the table
    ''' directly. The row calls then run one at a time with no surrounding transaction; a failure is
    ''' shown and the next call still runs, so the table can end partly updated until a rerun fills
    ''' the gaps. Order decides the result: ("3.1","category2_3","E3_585_009") is deleted and later
    ''' inserted again, so it ends present with a new id and LastUpdate, whereas reversing those two
    ''' blocks would leave it absent. ("1.1","category2_2","E3_313_001") is deleted and never
    ''' re-inserted, so it ends absent.
    ''' </summary>
    Public Sub Ελεγχος()

        'Create table if not exists 
        ΕλεγχοςΒασης.ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)


        '1.1, category1_1

        καταχωρησε("1.1", "category1_1", "E3_561_001")
        καταχωρησε("1.1", "category1_1", "E3_561_002")
        καταχωρησε("1.1", "category1_1", "E3_561_007")
        '1.1, category1_2
        καταχωρησε("1.1", "category1_2", "E3_561_001")
        καταχωρησε("1.1", "category1_2", "E3_561_002")
        καταχωρησε("1.1", "category1_2", "E3_561_007")

        '1.1, category1_3
        καταχωρησε("1.1", "category1_3", "E3_561_001")
        καταχωρησε("1.1", "category1_3", "E3_561_002")
        καταχωρησε("1.1", "category1_3", "E3_561_007")
        καταχωρησε("1.1", "category1_3", "E3_563")
        '1.1, category1_4
        καταχωρησε("1.1", "category1_4", "E3_880_001")

        '1.1, category1_5
        καταχωρησε("1.1", "category1_5", "E3_561_007")
        καταχωρησε("1.1", "category1_5", "E3_562")
        καταχωρησε("1.1", "category1_5", "E3_563")
        καταχωρησε("1.1", "category1_5", "E3_564")
        καταχωρησε("1.1", "category1_5", "E3_565")
        καταχωρησε("1.1", "category1_5", "E3_566")
        καταχωρησε("1.1", "category1_5", "E3_567")
        καταχωρησε("1.1", "category1_5", "E3_568")
        καταχωρησε("1.1", "category1_5", "E3_570")
        καταχωρησε("1.1", "category1_5", "E3_561_002")


        '1.1, category1_7
        καταχωρησε("1.1", "category1_7", "E3_881_001")
        καταχωρησε("1.1", "category1_7", "E3_881_003")
        καταχωρησε("1.1", "category1_7", "E3_881_004")

        '1.1 , category1_95
        καταχωρησε("1.1", "category1_95", "E3_596")
        καταχωρησε("1.1", "category1_95", "E3_597")
        καταχωρησε("1.1", "category1_95", "")

        '1.2, category1_1
        καταχωρησε("1.2", "category1_1", "E3_561_005")
        καταχωρησε("1.2", "category1_1", "E3_561_007")
        '1.2, category1_2
        καταχωρησε("1.2", "category1_2", "E3_561_005")
        καταχωρησε("1.2", "category1_2", "E3_561_007")
        '1.2, category1_3
        καταχωρησε("1.2", "category1_3", "E3_561_005")
        καταχωρησε("1.2", "category1_3", "E3_561_007")
        '1.2, category1_4
        καταχωρησε("1.2", "category1_4", "E3_880_003")
        '1.2, category1_5
        καταχωρησε("1.2", "category1_5", "E3_561_005")
        καταχωρησε("1.2", "category1_5", "E3_561_007")
        καταχωρησε("1.2", "category1_5", "E3_562")
        καταχωρησε("1.2", "category1_5", "E3_570")
        '1.2, category1_7
        καταχωρησε("1.2", "category1_7", "E3_881_003")

        '1.2, category1_95
        καταχωρησε("1.2", "category1_95", "")

        '1.3, category1_1
        καταχωρησε("1.3", "category1_1", "E3_561_006")
        καταχωρησε("1.3", "category1_1", "E3_561_007")

        '1.3, category1_2
        καταχωρησε("1.3", "category1_2", "E3_561_006")
        καταχωρησε("1.3", "category1_2", "E3_561_007")

        '1.3, category1_3
        καταχωρησε("1.3", "category1_3", "E3_561_006")
        καταχωρησε("1.3", "category1_3", "E3_561_007")

        '1.3, category1_4
        καταχωρησε("1.3", "category1_4", "E3_880_004")

        '1.3, category1_5
        καταχωρησε("1.3", "category1_5", "E3_561_006")
        καταχωρησε("1.3", "category1_5", "E3_561_007")
        καταχωρησε("1.3", "category1_5", "E3_562")
        καταχωρησε("1.3", "category1_5", "E3_570")

        '1.3, category1_7
        καταχωρησε("1.3", "category1_7", "E3_881_004")

        '1.3, category1_95
        καταχωρησε("1.3", "category1_95", "")


        '1.4, category1_7
        καταχωρησε("1.4", "category1_7", "E3_881_001")
        καταχωρησε("1.4", "category1_7", "E3_881_003")
        καταχωρησε("1.4", "category1_7", "E3_881_004")
        '1.4, category1_95
        καταχωρησε("1.4", "category1_95", "")


        '1.5, category1_1
        καταχωρησε("1.5", "category1_1", "E3_561_001")
        καταχωρησε("1.5", "category1_1", "E3_561_002")
        καταχωρησε("1.5", "category1_1", "E3_561_007")
        '1.5, category1_2
        καταχωρησε("1.5", "category1_2", "E3_561_001")
        καταχωρησε("1.5", "category1_2", "E3_561_002")
        καταχωρησε("1.5", "category1_2", "E3_561_007")
        '1.5, category1_4
        καταχωρησε("1.5", "category1_4", "E3_880_001")
        καταχωρησε("1.5", "category1_4", "E3_880_003")
        καταχωρησε("1.5", "category1_4", "E3_880_004")


        '2.1, category1_3
        καταχωρησε("2.1", "category1_3", "E3_561_001")
        καταχωρησε("2.1", "category1_3", "E3_561_002")
        καταχωρησε("2.1", "category1_3", "E3_561_007")
        καταχωρησε("2.1", "category1_3", "E3_563")

        '2.1, category1_5
        καταχωρησε("2.1", "category1_5", "E3_561_007")
        καταχωρησε("2.1", "category1_5", "E3_562")
        καταχωρησε("2.1", "category1_5", "E3_563")
        καταχωρησε("2.1", "category1_5", "E3_564")
        καταχωρησε("2.1", "category1_5", "E3_565")
        καταχωρησε("2.1", "category1_5", "E3_566")
        καταχωρησε("2.1", "category1_5", "E3_567")
        καταχωρησε("2.1", "category1_5", "E3_568")
        καταχωρησε("2.1", "category1_5", "E3_570")

        '2.1, category1_95
        καταχωρησε("2.1", "category1_95", "")

        '2.2, category1_3
        καταχωρησε("2.2", "category1_3", "E3_561_005")
        καταχωρησε("2.2", "category1_3", "E3_561_007")
        καταχωρησε("2.2", "category1_3", "E3_563")

        '2.2, category1_5
        καταχωρησε("2.2", "category1_5", "E3_561_005")
        καταχωρησε("2.2", "category1_5", "E3_561_007")
        καταχωρησε("2.2", "category1_5", "E3_562")
        καταχωρησε("2.2", "category1_5", "E3_570")

        '2.2, category1_95
        καταχωρησε("2.2", "category1_95", "")


        '2.3, category1_3
        καταχωρησε("2.3", "category1_3", "E3_561_006")
        καταχωρησε("2.3", "category1_3", "E3_561_007")
        καταχωρησε("2.3", "category1_3", "E3_563")

        '2.3, category1_5
        καταχωρησε("2.3", "category1_5", "E3_561_006")
        καταχωρησε("2.3", "category1_5", "E3_561_007")
        καταχωρησε("2.3", "category1_5", "E3_562")
        καταχωρησε("2.3", "category1_5", "E3_570")

        '2.3, category1_95
        καταχωρησε("2.3", "category1_95", "")


        '3.1, category1_3
        διεγραψε("3.1", "category1_3", "E3_561_007")


        '3.2, category1_1
        διεγραψε("3.2", "category1_1", "E3_561_001")
        διεγραψε("3.2", "category1_1", "E3_561_002")
        διεγραψε("3.2", "category1_1", "E3_561_007")

        '3.2, category1_2
        διεγραψε("3.2", "category1_2", "E3_561_001")
        διεγραψε("3.2", "category1_2", "E3_561_002")
        διεγραψε("3.2", "category1_2", "E3_561_007")

        '3.2, category1_3
        διεγραψε("3.2", "category1_3", "E3_561_001")
        διεγραψε("3.2", "category1_3", "E3_561_007")
        διεγραψε("3.2", "category1_3", "E3_563")

        '3.2, category1_4
        διεγραψε("3.2", "category1_4", "E3_880_001")

        '3.2, category1_5
        διεγραψε("3.2", "category1_5", "E3_561_007")
        διεγραψε("3.2", "category1_5", "E3_562")
        διεγραψε("3.2", "category1_5", "E3_563")
        διεγραψε("3.2", "category1_5", "E3_564")
        διεγραψε("3.2", "category1_5", "E3_565")
        διεγραψε("3.2", "category1_5", "E3_566")
        διεγραψε("3.2", "category1_5", "E3_567")
        διεγραψε("3.2", "category1_5", "E3_568")
        διεγραψε("3.2", "category1_5", "E3_570")


        '3.2, category1_95
        διεγραψε("3.2", "category1_95", "E3_596")
        διεγραψε("3.2", "category1_95", "E3_597")
        διεγραψε("3.2", "category1_95", "")


        διεγραψε("1.1", "category2_2", "E3_313_001")

        '6.1, category1_6
        καταχωρησε("6.1", "category1_6", "E3_595")
        '6.2, category1_6
        καταχωρησε("6.2", "category1_6", "E3_595")

        '8.1, category1_5
        καταχωρησε("8.1", "category1_5", "E3_562")
        '8.2, category1_7
        καταχωρησε("8.2", "category1_7", "E3_881_001")
        '8.2, category1_95
        καταχωρησε("8.2", "category1_95", "")


        '11.1, category1_1
        καταχωρησε("11.1", "category1_1", "E3_561_003")
        καταχωρησε("11.1", "category1_1", "E3_561_004")
        καταχωρησε("11.1", "category1_1", "E3_561_005")
        καταχωρησε("11.1", "category1_1", "E3_561_006")
        '11.1, category1_2
        καταχωρησε("11.1", "category1_2", "E3_561_003")
        καταχωρησε("11.1", "category1_2", "E3_561_004")
        καταχωρησε("11.1", "category1_2", "E3_561_005")
        καταχωρησε("11.1", "category1_2", "E3_561_006")
        '11.1, category1_3
        καταχωρησε("11.1", "category1_3", "E3_561_003")
        '11.1, category1_4
        καταχωρησε("11.1", "category1_4", "E3_880_002")
        καταχωρησε("11.1", "category1_4", "E3_880_003")
        καταχωρησε("11.1", "category1_4", "E3_880_004")
        '11.1, category1_5
        καταχωρησε("11.1", "category1_5", "E3_562")
        καταχωρησε("11.1", "category1_5", "E3_570")
        '11.1, category1_95
        καταχωρησε("11.1", "category1_95", "")

        '11.2, category1_3
        καταχωρησε("11.2", "category1_3", "E3_561_003")
        καταχωρησε("11.2", "category1_3", "E3_561_005")
        καταχωρησε("11.2", "category1_3", "E3_561_006")
        καταχωρησε("11.2", "category1_3", "E3_561_007")
        καταχωρησε("11.2", "category1_3", "E3_563")

        '11.2, category1_5
        καταχωρησε("11.2", "category1_5", "E3_561_007")
        καταχωρησε("11.2", "category1_5", "E3_562")
        καταχωρησε("11.2", "category1_5", "E3_563")

        καταχωρησε("11.2", "category1_5", "E3_570")

        '11.2, category1_8
        καταχωρησε("11.2", "category1_8", "E3_561_003")
        καταχωρησε("11.2", "category1_8", "E3_561_005")
        καταχωρησε("11.2", "category1_8", "E3_561_006")
        καταχωρησε("11.2", "category1_8", "E3_561_007")
        καταχωρησε("11.2", "category1_8", "E3_563")

        '11.2, category1_95
        καταχωρησε("11.2", "category1_95", "")

        '11.3, category1_1
        καταχωρησε("11.3", "category1_1", "E3_561_003")
        καταχωρησε("11.3", "category1_1", "E3_561_004")
        καταχωρησε("11.3", "category1_1", "E3_561_005")
        καταχωρησε("11.3", "category1_1", "E3_561_006")
        '11.3, category1_2
        καταχωρησε("11.3", "category1_2", "E3_561_003")
        καταχωρησε("11.3", "category1_2", "E3_561_004")
        καταχωρησε("11.3", "category1_2", "E3_561_005")
        καταχωρησε("11.3", "category1_2", "E3_561_006")
        '11.3, category1_3
        καταχωρησε("11.3", "category1_3", "E3_561_003")
        καταχωρησε("11.3", "category1_3", "E3_561_005")
        καταχωρησε("11.3", "category1_3", "E3_561_006")
        '11.3, category1_4
        καταχωρησε("11.3", "category1_4", "E3_880_002")
        καταχωρησε("11.3", "category1_4", "E3_880_003")
        καταχωρησε("11.3", "category1_4", "E3_880_004")
        '11.3, category1_5
        καταχωρησε("11.3", "category1_5", "E3_562")
        καταχωρησε("11.3", "category1_5", "E3_570")

        '11.4, category1_1
        καταχωρησε("11.4", "category1_1", "E3_561_001")
        καταχωρησε("11.4", "category1_1", "E3_561_002")
        καταχωρησε("11.4", "category1_1", "E3_561_003")
        καταχωρησε("11.4", "category1_1", "E3_561_004")
        καταχωρησε("11.4", "category1_1", "E3_561_005")
        καταχωρησε("11.4", "category1_1", "E3_561_006")
        καταχωρησε("11.4", "category1_1", "E3_561_007")
        '11.4, category1_2
        καταχωρησε("11.4", "category1_2", "E3_561_001")
        καταχωρησε("11.4", "category1_2", "E3_561_002")
        καταχωρησε("11.4", "category1_2", "E3_561_003")
        καταχωρησε("11.4", "category1_2", "E3_561_004")
        καταχωρησε("11.4", "category1_2", "E3_561_005")
        καταχωρησε("11.4", "category1_2", "E3_561_006")
        καταχωρησε("11.4", "category1_2", "E3_561_007")
        '11.4, category1_3
        καταχωρησε("11.4", "category1_3", "E3_561_001")
        καταχωρησε("11.4", "category1_3", "E3_561_002")
        καταχωρησε("11.4", "category1_3", "E3_561_003")
        καταχωρησε("11.4", "category1_3", "E3_561_004")
        καταχωρησε("11.4", "category1_3", "E3_561_005")
        καταχωρησε("11.4", "category1_3", "E3_561_006")
        καταχωρησε("11.4", "category1_3", "E3_561_007")
        καταχωρησε("11.4", "category1_3", "E3_563")

        '11.4, category1_4
        καταχωρησε("11.4", "category1_4", "E3_880_002")
        καταχωρησε("11.4", "category1_4", "E3_880_003")
        καταχωρησε("11.4", "category1_4", "E3_880_004")
        καταχωρησε("11.4", "category1_4", "E3_561_007")
        '11.4, category1_5
        καταχωρησε("11.4", "category1_5", "E3_561_007")
        καταχωρησε("11.4", "category1_5", "E3_562")
        καταχωρησε("11.4", "category1_5", "E3_563")
        καταχωρησε("11.4", "category1_5", "E3_570")
        '11.4, category1_7
        καταχωρησε("11.4", "category1_7", "E3_881_002")
        καταχωρησε("11.4", "category1_7", "E3_881_003")
        καταχωρησε("11.4", "category1_7", "E3_881_004")
        '11.4, category1_95
        καταχωρησε("11.4", "category1_95", "")

        '11.5, category1_7
        καταχωρησε("11.5", "category1_7", "E3_881_002")
        καταχωρησε("11.5", "category1_7", "E3_881_003")
        καταχωρησε("11.5", "category1_7", "E3_881_004")


        '1.1, category2_1
        καταχωρησε("1.1", "category2_1", "E3_102_001")
        καταχωρησε("1.1", "category2_1", "E3_102_003")
        καταχωρησε("1.1", "category2_1", "VAT_361")
        καταχωρησε("1.1", "category2_1", "E3_102_006")
        καταχωρησε("1.1", "category2_1", "E3_313_001")
        καταχωρησε("1.1", "category2_1", "E3_313_005")
        '1.1, category2_2
        καταχωρησε("1.1", "category2_2", "E3_202_001")
        καταχωρησε("1.1", "category2_2", "E3_202_005")
        καταχωρησε("1.1", "category2_2", "E3_302_001")
        καταχωρησε("1.1", "category2_2", "E3_302_005")

        '1.1, category2_3
        καταχωρησε("1.1", "category2_3", "E3_585_001")
        καταχωρησε("1.1", "category2_3", "E3_585_004")
        καταχωρησε("1.1", "category2_3", "E3_585_009")
        καταχωρησε("1.1", "category2_3", "E3_585_010")
        καταχωρησε("1.1", "category2_3", "E3_585_016")
        '1.1, category2_4
        καταχωρησε("1.1", "category2_4", "E3_585_001")
        καταχωρησε("1.1", "category2_4", "E3_585_002")
        καταχωρησε("1.1", "category2_4", "E3_585_004")
        καταχωρησε("1.1", "category2_4", "E3_585_005")
        καταχωρησε("1.1", "category2_4", "E3_585_006")
        καταχωρησε("1.1", "category2_4", "E3_585_008")
        καταχωρησε("1.1", "category2_4", "E3_585_009")
        καταχωρησε("1.1", "category2_4", "E3_585_011")
        καταχωρησε("1.1", "category2_4", "E3_585_012")
        καταχωρησε("1.1", "category2_4", "E3_585_013")
        καταχωρησε("1.1", "category2_4", "E3_585_015")
        καταχωρησε("1.1", "category2_4", "E3_585_016")
        καταχωρησε("1.1", "category2_4", "E3_586")
        '1.1, category2_5

        καταχωρησε("1.1", "category2_5", "E3_585_001")
        καταχωρησε("1.1", "category2_5", "E3_585_002")
        καταχωρησε("1.1", "category2_5", "E3_585_004")
        καταχωρησε("1.1", "category2_5", "E3_585_005")
        καταχωρησε("1.1", "category2_5", "E3_585_006")
        καταχωρησε("1.1", "category2_5", "E3_585_008")
        καταχωρησε("1.1", "category2_5", "E3_585_009")
        καταχωρησε("1.1", "category2_5", "E3_585_011")
        καταχωρησε("1.1", "category2_5", "E3_585_012")
        καταχωρησε("1.1", "category2_5", "E3_585_013")
        καταχωρησε("1.1", "category2_5", "E3_585_015")
        καταχωρησε("1.1", "category2_5", "E3_585_016")
        καταχωρησε("1.1", "category2_5", "E3_586")
        '1.1, category2_7
        καταχωρησε("1.1", "category2_7", "E3_882_001")
        καταχωρησε("1.1", "category2_7", "E3_883_001")
        '1.1, category2_95
        καταχωρησε("1.1", "category2_95", "")

        '2.1, category2_1
        καταχωρησε("2.1", "category2_1", "E3_102_001")
        καταχωρησε("2.1", "category2_1", "E3_102_003")


        '2.1, category2_2
        καταχωρησε("2.1", "category2_2", "E3_202_001")
        καταχωρησε("2.1", "category2_2", "E3_302_001")
        καταχωρησε("2.1", "category2_2", "E3_313_001")


        '2.1, category2_3
        καταχωρησε("2.1", "category2_3", "E3_585_001")
        καταχωρησε("2.1", "category2_3", "E3_585_004")
        καταχωρησε("2.1", "category2_3", "E3_585_009")
        καταχωρησε("2.1", "category2_3", "E3_585_010")
        καταχωρησε("2.1", "category2_3", "E3_585_016")
        '2.1, category2_4
        καταχωρησε("2.1", "category2_4", "E3_585_001")
        καταχωρησε("2.1", "category2_4", "E3_585_003")
        καταχωρησε("2.1", "category2_4", "E3_585_004")
        καταχωρησε("2.1", "category2_4", "E3_585_005")
        καταχωρησε("2.1", "category2_4", "E3_585_006")
        καταχωρησε("2.1", "category2_4", "E3_585_008")
        καταχωρησε("2.1", "category2_4", "E3_585_009")
        καταχωρησε("2.1", "category2_4", "E3_585_011")
        καταχωρησε("2.1", "category2_4", "E3_585_012")
        καταχωρησε("2.1", "category2_4", "E3_585_013")
        καταχωρησε("2.1", "category2_4", "E3_585_015")
        καταχωρησε("2.1", "category2_4", "E3_585_016")
        καταχωρησε("2.1", "category2_4", "E3_586")
        '2.1, category2_5

        καταχωρησε("2.1", "category2_5", "E3_585_001")
        καταχωρησε("2.1", "category2_5", "E3_585_002")
        καταχωρησε("2.1", "category2_5", "E3_585_004")
        καταχωρησε("2.1", "category2_5", "E3_585_005")
        καταχωρησε("2.1", "category2_5", "E3_585_006")
        καταχωρησε("2.1", "category2_5", "E3_585_008")
        καταχωρησε("2.1", "category2_5", "E3_585_009")
        καταχωρησε("2.1", "category2_5", "E3_585_011")
        καταχωρησε("2.1", "category2_5", "E3_585_012")
        καταχωρησε("2.1", "category2_5", "E3_585_013")
        καταχωρησε("2.1", "category2_5", "E3_585_015")
        καταχωρησε("2.1", "category2_5", "E3_585_016")
        καταχωρησε("2.1", "category2_5", "E3_586")


        'Delete Laths
        διεγραψε("3.1", "category2_1", "E3_102_001")
        διεγραψε("3.1", "category2_1", "E3_102_003")
        διεγραψε("3.1", "category2_2", "E3_202_001")
        διεγραψε("3.1", "category2_2", "E3_302_001")
        διεγραψε("3.1", "category2_2", "E3_313_001")

        διεγραψε("3.1", "category2_3", "E3_585_004")
        διεγραψε("3.1", "category2_3", "E3_585_009")
        διεγραψε("3.1", "category2_3", "E3_585_010")
        διεγραψε("3.1", "category2_3", "E3_585_016")
        διεγραψε("3.1", "category2_4", "E3_585_004")
        διεγραψε("3.1", "category2_4", "E3_585_005")
        διεγραψε("3.1", "category2_4", "E3_585_006")
        διεγραψε("3.1", "category2_4", "E3_585_008")
        διεγραψε("3.1", "category2_4", "E3_585_009")
        διεγραψε("3.1", "category2_4", "E3_585_015")
        διεγραψε("3.1", "category2_4", "E3_585_016")
        διεγραψε("3.1", "category2_4", "E3_586")
        διεγραψε("3.1", "category2_5", "E3_585_004")
        διεγραψε("3.1", "category2_5", "E3_585_005")
        διεγραψε("3.1", "category2_5", "E3_585_006")
        διεγραψε("3.1", "category2_5", "E3_585_008")
        διεγραψε("3.1", "category2_5", "E3_585_009")
        διεγραψε("3.1", "category2_5", "E3_585_015")
        διεγραψε("3.1", "category2_5", "E3_585_016")
        διεγραψε("3.1", "category2_5", "E3_586")
        διεγραψε("3.1", "category2_7", "E3_882_001")
        διεγραψε("3.1", "category2_7", "E3_883_001")

        'Create Kataxwrhsh
        καταχωρησε("3.1", "category2_1", "E3_102_002")
        καταχωρησε("3.1", "category2_1", "E3_102_003")
        καταχωρησε("3.1", "category2_1", "E3_102_006")
        καταχωρησε("3.1", "category2_1", "E3_313_002")
        καταχωρησε("3.1", "category2_1", "E3_313_005")

        καταχωρησε("3.1", "category2_2", "E3_202_002")
        καταχωρησε("3.1", "category2_2", "E3_202_005")
        καταχωρησε("3.1", "category2_2", "E3_302_002")
        καταχωρησε("3.1", "category2_2", "E3_302_005")

        καταχωρησε("3.1", "category2_3", "E3_585_002")
        καταχωρησε("3.1", "category2_3", "E3_585_009")
        καταχωρησε("3.1", "category2_3", "E3_585_016")


        καταχωρησε("3.1", "category2_5", "E3_585_004")
        καταχωρησε("3.1", "category2_5", "E3_585_016")
        καταχωρησε("3.1", "category2_5", "E3_586")


        καταχωρησε("3.1", "category2_7", "E3_882_002")
        καταχωρησε("3.1", "category2_7", "E3_883_002")
        καταχωρησε("3.1", "category2_95", "")


        'Δηλαδή κωδικος Παραστ = 5.2 με ΑΑΔΕΤυποςΧαρακτηρισμόςΕσόδωνΕξόδων = category1_1/2/3/4/5/7/95
        καταχωρησε("5.2", "category1_1", "E3_561_001")
        καταχωρησε("5.2", "category1_1", "E3_561_002")
        καταχωρησε("5.2", "category1_1", "E3_561_005")
        καταχωρησε("5.2", "category1_1", "E3_561_006")
        καταχωρησε("5.2", "category1_1", "E3_561_007")

        καταχωρησε("5.2", "category1_2", "E3_561_001")
        καταχωρησε("5.2", "category1_2", "E3_561_002")
        καταχωρησε("5.2", "category1_2", "E3_561_005")
        καταχωρησε("5.2", "category1_2", "E3_561_006")
        καταχωρησε("5.2", "category1_2", "E3_561_007")

        καταχωρησε("5.2", "category1_3", "E3_561_001")
        καταχωρησε("5.2", "category1_3", "E3_561_002")
        καταχωρησε("5.2", "category1_3", "E3_561_005")
        καταχωρησε("5.2", "category1_3", "E3_561_006")
        καταχωρησε("5.2", "category1_3", "E3_561_007")

        καταχωρησε("5.2", "category1_4", "E3_880_001")
        καταχωρησε("5.2", "category1_4", "E3_880_003")
        καταχωρησε("5.2", "category1_4", "E3_880_004")

        καταχωρησε("5.2", "category1_5", "E3_562")
        καταχωρησε("5.2", "category1_5", "E3_563")
        καταχωρησε("5.2", "category1_5", "E3_564")
        καταχωρησε("5.2", "category1_5", "E3_565")
        καταχωρησε("5.2", "category1_5", "E3_566")
        καταχωρησε("5.2", "category1_5", "E3_567")
        καταχωρησε("5.2", "category1_5", "E3_568")
        καταχωρησε("5.2", "category1_5", "E3_570")

        καταχωρησε("5.2", "category1_7", "E3_881_001")
        καταχωρησε("5.2", "category1_7", "E3_881_003")
        καταχωρησε("5.2", "category1_7", "E3_881_004")

        καταχωρησε("5.2", "category2_1", "E3_102_001")
        καταχωρησε("5.2", "category2_1", "E3_102_003")

        καταχωρησε("5.2", "category2_2", "E3_202_001")
        καταχωρησε("5.2", "category2_2", "E3_302_001")
        καταχωρησε("5.2", "category2_2", "E3_313_001")

        '5.2, category2_3
        καταχωρησε("5.2", "category2_3", "E3_585_001")
        καταχωρησε("5.2", "category2_3", "E3_585_004")
        καταχωρησε("5.2", "category2_3", "E3_585_009")
        καταχωρησε("5.2", "category2_3", "E3_585_010")
        καταχωρησε("5.2", "category2_3", "E3_585_016")

        '5.2, category2_4
        καταχωρησε("5.2", "category2_4", "E3_585_001")
        καταχωρησε("5.2", "category2_4", "E3_585_002")
        καταχωρησε("5.2", "category2_4", "E3_585_004")
        καταχωρησε("5.2", "category2_4", "E3_585_005")
        καταχωρησε("5.2", "category2_4", "E3_585_006")
        καταχωρησε("5.2", "category2_4", "E3_585_008")
        καταχωρησε("5.2", "category2_4", "E3_585_009")
        καταχωρησε("5.2", "category2_4", "E3_585_011")
        καταχωρησε("5.2", "category2_4", "E3_585_013")
        καταχωρησε("5.2", "category2_4", "E3_585_015")
        καταχωρησε("5.2", "category2_4", "E3_585_016")
        καταχωρησε("5.2", "category2_4", "E3_586")

        '5.2, category2_5
        καταχωρησε("5.2", "category2_5", "E3_585_001")
        καταχωρησε("5.2", "category2_5", "E3_585_002")
        καταχωρησε("5.2", "category2_5", "E3_585_004")
        καταχωρησε("5.2", "category2_5", "E3_585_005")
        καταχωρησε("5.2", "category2_5", "E3_585_006")
        καταχωρησε("5.2", "category2_5", "E3_585_008")
        καταχωρησε("5.2", "category2_5", "E3_585_009")
        καταχωρησε("5.2", "category2_5", "E3_585_011")
        καταχωρησε("5.2", "category2_5", "E3_585_012")
        καταχωρησε("5.2", "category2_5", "E3_585_013")
        καταχωρησε("5.2", "category2_5", "E3_585_015")
        καταχωρησε("5.2", "category2_5", "E3_585_016")
        καταχωρησε("5.2", "category2_5", "E3_586")

        '5.2, category2_7
        καταχωρησε("5.2", "category2_7", "E3_882_001")
        καταχωρησε("5.2", "category2_7", "E3_883_001")

        καταχωρησε("5.2", "category1_95", "")


        καταχωρησε("8.1", "category2_4", "E3_585_004")
        καταχωρησε("8.1", "category2_5", "E3_585_004")
        καταχωρησε("8.2", "category2_4", "E3_585_005")
        καταχωρησε("8.2", "category2_4", "E3_585_006")
        καταχωρησε("8.2", "category2_4", "E3_585_008")
        καταχωρησε("8.2", "category2_5", "E3_585_005")
        καταχωρησε("8.2", "category2_5", "E3_585_006")
        καταχωρησε("8.2", "category2_5", "E3_585_008")


        καταχωρησε("14.1", "category2_1", "E3_102_004")
        καταχωρησε("14.1", "category2_1", "E3_102_006")
        καταχωρησε("14.1", "category2_1", "E3_313_003")
        καταχωρησε("14.1", "category2_1", "E3_313_005")

        καταχωρησε("14.1", "category2_2", "E3_202_003")
        καταχωρησε("14.1", "category2_2", "E3_202_005")
        καταχωρησε("14.1", "category2_2", "E3_302_003")
        καταχωρησε("14.1", "category2_2", "E3_302_005")

        καταχωρησε("14.1", "category2_4", "E3_585_002")
        καταχωρησε("14.1", "category2_4", "E3_585_003")
        καταχωρησε("14.1", "category2_4", "E3_585_016")


        καταχωρησε("14.1", "category2_5", "E3_585_002")
        καταχωρησε("14.1", "category2_5", "E3_585_003")
        καταχωρησε("14.1", "category2_5", "E3_585_016")
        καταχωρησε("14.1", "category2_5", "E3_882_003")
        καταχωρησε("14.1", "category2_5", "E3_883_003")

        καταχωρησε("14.1", "category2_7", "E3_882_003")
        καταχωρησε("14.1", "category2_7", "E3_883_003")


        καταχωρησε("14.2", "category2_1", "E3_102_005")
        καταχωρησε("14.2", "category2_1", "E3_102_006")
        καταχωρησε("14.2", "category2_1", "E3_313_004")
        καταχωρησε("14.2", "category2_1", "E3_313_005")


        καταχωρησε("14.2", "category2_2", "E3_202_004")
        καταχωρησε("14.2", "category2_2", "E3_202_005")
        καταχωρησε("14.2", "category2_2", "E3_302_004")
        καταχωρησε("14.2", "category2_2", "E3_302_005")

        καταχωρησε("14.2", "category2_4", "E3_585_002")
        καταχωρησε("14.2", "category2_4", "E3_585_003")
        καταχωρησε("14.2", "category2_4", "E3_585_016")


        καταχωρησε("14.2", "category2_5", "E3_585_002")
        καταχωρησε("14.2", "category2_5", "E3_585_003")
        καταχωρησε("14.2", "category2_5", "E3_585_016")
        καταχωρησε("14.2", "category2_5", "E3_882_004")
        καταχωρησε("14.2", "category2_5", "E3_883_004")

        καταχωρησε("14.2", "category2_7", "E3_882_004")
        καταχωρησε("14.2", "category2_7", "E3_883_004")

        καταχωρησε("14.3", "category2_3", "E3_585_001")
        καταχωρησε("14.3", "category2_3", "E3_585_002")
        καταχωρησε("14.3", "category2_3", "E3_585_003")
        καταχωρησε("14.3", "category2_3", "E3_585_004")
        καταχωρησε("14.3", "category2_3", "E3_585_005")
        καταχωρησε("14.3", "category2_3", "E3_585_006")
        καταχωρησε("14.3", "category2_3", "E3_585_010")
        καταχωρησε("14.3", "category2_3", "E3_585_015")
        καταχωρησε("14.3", "category2_3", "E3_585_016")
        καταχωρησε("14.3", "category2_3", "E3_586")


        καταχωρησε("14.3", "category2_4", "E3_585_001")
        καταχωρησε("14.3", "category2_4", "E3_585_002")
        καταχωρησε("14.3", "category2_4", "E3_585_003")
        καταχωρησε("14.3", "category2_4", "E3_585_004")
        καταχωρησε("14.3", "category2_4", "E3_585_005")
        καταχωρησε("14.3", "category2_4", "E3_585_006")
        καταχωρησε("14.3", "category2_4", "E3_585_010")
        καταχωρησε("14.3", "category2_4", "E3_585_015")
        καταχωρησε("14.3", "category2_4", "E3_585_016")
        καταχωρησε("14.3", "category2_4", "E3_586")

        καταχωρησε("14.3", "category2_5", "E3_585_001")
        καταχωρησε("14.3", "category2_5", "E3_585_002")
        καταχωρησε("14.3", "category2_5", "E3_585_003")
        καταχωρησε("14.3", "category2_5", "E3_585_004")
        καταχωρησε("14.3", "category2_5", "E3_585_005")
        καταχωρησε("14.3", "category2_5", "E3_585_006")
        καταχωρησε("14.3", "category2_5", "E3_585_010")
        καταχωρησε("14.3", "category2_5", "E3_585_015")
        καταχωρησε("14.3", "category2_5", "E3_585_016")
        καταχωρησε("14.3", "category2_5", "E3_586")
        καταχωρησε("14.3", "category2_5", "E3_882_003")
        καταχωρησε("14.3", "category2_5", "E3_883_003")


        καταχωρησε("14.3", "category2_7", "E3_882_003")
        καταχωρησε("14.3", "category2_7", "E3_883_003")

        'category2_1
        καταχωρησε("14.31", "category2_1", "E3_102_004")
        καταχωρησε("14.31", "category2_1", "E3_102_005")
        καταχωρησε("14.31", "category2_1", "E3_102_006")
        καταχωρησε("14.31", "category2_1", "E3_313_003")
        καταχωρησε("14.31", "category2_1", "E3_313_004")
        καταχωρησε("14.31", "category2_1", "E3_313_005")

        'category2_2
        καταχωρησε("14.31", "category2_2", "E3_202_003")
        καταχωρησε("14.31", "category2_2", "E3_202_004")
        καταχωρησε("14.31", "category2_2", "E3_202_005")
        καταχωρησε("14.31", "category2_2", "E3_302_003")
        καταχωρησε("14.31", "category2_2", "E3_302_004")
        καταχωρησε("14.31", "category2_2", "E3_302_005")

        'category2_3
        καταχωρησε("14.31", "category2_3", "E3_585_001")
        καταχωρησε("14.31", "category2_3", "E3_585_002")
        καταχωρησε("14.31", "category2_3", "E3_585_003")
        καταχωρησε("14.31", "category2_3", "E3_585_004")
        καταχωρησε("14.31", "category2_3", "E3_585_005")
        καταχωρησε("14.31", "category2_3", "E3_585_006")
        καταχωρησε("14.31", "category2_3", "E3_585_010")
        καταχωρησε("14.31", "category2_3", "E3_585_011")
        καταχωρησε("14.31", "category2_3", "E3_585_012")
        καταχωρησε("14.31", "category2_3", "E3_585_015")
        καταχωρησε("14.31", "category2_3", "E3_585_016")
        καταχωρησε("14.31", "category2_3", "E3_586")

        'category2_4
        καταχωρησε("14.31", "category2_4", "E3_585_001")
        καταχωρησε("14.31", "category2_4", "E3_585_002")
        καταχωρησε("14.31", "category2_4", "E3_585_003")
        καταχωρησε("14.31", "category2_4", "E3_585_004")
        καταχωρησε("14.31", "category2_4", "E3_585_005")
        καταχωρησε("14.31", "category2_4", "E3_585_006")
        καταχωρησε("14.31", "category2_4", "E3_585_010")
        καταχωρησε("14.31", "category2_4", "E3_585_011")
        καταχωρησε("14.31", "category2_4", "E3_585_012")
        καταχωρησε("14.31", "category2_4", "E3_585_015")
        καταχωρησε("14.31", "category2_4", "E3_585_016")
        καταχωρησε("14.31", "category2_4", "E3_586")

        'category2_5
        καταχωρησε("14.31", "category2_5", "E3_585_001")
        καταχωρησε("14.31", "category2_5", "E3_585_002")
        καταχωρησε("14.31", "category2_5", "E3_585_003")
        καταχωρησε("14.31", "category2_5", "E3_585_004")
        καταχωρησε("14.31", "category2_5", "E3_585_005")
        καταχωρησε("14.31", "category2_5", "E3_585_006")
        καταχωρησε("14.31", "category2_5", "E3_585_007")
        καταχωρησε("14.31", "category2_5", "E3_585_010")
        καταχωρησε("14.31", "category2_5", "E3_585_011")
        καταχωρησε("14.31", "category2_5", "E3_585_012")
        καταχωρησε("14.31", "category2_5", "E3_585_015")
        καταχωρησε("14.31", "category2_5", "E3_585_016")
        καταχωρησε("14.31", "category2_5", "E3_586")
        καταχωρησε("14.31", "category2_5", "E3_882_003")
        καταχωρησε("14.31", "category2_5", "E3_882_004")
        καταχωρησε("14.31", "category2_5", "E3_883_003")
        καταχωρησε("14.31", "category2_5", "E3_883_004")

        καταχωρησε("14.31", "category2_7", "E3_882_003")
        καταχωρησε("14.31", "category2_7", "E3_882_004")

        καταχωρησε("14.31", "category2_7", "E3_883_003")
        καταχωρησε("14.31", "category2_7", "E3_883_004")

        'END UPDATE


    End Sub
    ''' <summary>
    ''' Adds one row for the triple (_1, _2, _3) unless a row with those three values, compared by
    ''' SQL equality on each column, already exists. Calling it twice with the same arguments
    ''' therefore still leaves a single row. An empty _3 is tested and stored the same way as any
    ''' other value. The new row gets id from newid() and LastUpdate from getdate(), both computed
    ''' by the server at insert time. Nothing is returned, and a failure is reported only through a
    ''' message box.
    ''' </summary>
    Private Sub καταχωρησε(_1 As String, _2 As String, _3 As String)
        ' The Try covers building, formatting and running the statement. A bad connection string,
        ' an unreachable server or a failing statement all end up in the Catch instead of ending
        ' Ελεγχος.
        Try

            ' The XElement only carries the multi-line template text: Add stores the string as the
            ' element's text and Value reads it back, so no XML is written or sent. The
            ' placeholders map in order, {0} to the first column, {1} to the second and {2} to the
            ' third. Each placeholder is used twice, once in the existence test and once in
            ' VALUES.
            Dim Χ As New XElement("a")
            Χ.Add("if not exists(select * 
                                                    from 
                                                        ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 
	                                                where 
                                                        ΑΑΔΕκωδικόςΕίδουςΠαραστατικού = '{0}' and
                                                        ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = '{1}' and
                                                        ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = '{2}')

		                                    INSERT INTO ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3
				                                       (id,LastUpdate
				                                       ,ΑΑΔΕκωδικόςΕίδουςΠαραστατικού
				                                       ,ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων
				                                       ,ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων)
			                                     VALUES(newid(),getdate()
				                                       ,'{0}'
				                                       ,'{1}'
				                                       ,'{2}')")
            ' SQL now holds the template with {0}, {1} and {2} still unfilled. The template
            ' contains no other braces, which String.Format would read as format items and reject.
            Dim SQL As String = Χ.Value

            ' A new MdlExecuteSQL is created for every call and released at End Using, even if
            ' ExecuteNonQuery throws. Each of the hundreds of calls made by Ελεγχος therefore gets
            ' its own instance against My.Settings.Evteno2ConnectionString rather than sharing
            ' one.
            Using AdoExe As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                ' Each value has its single quotes doubled before it is placed between the quotes
                ' in the template, so a value like a'b becomes 'a''b' and stays one string literal
                ' in the statement. The same escaped value fills both the IF NOT EXISTS test and
                ' the INSERT, so the test checks exactly the row that would be inserted.
                SQL = String.Format(SQL, Replace(_1, "'", "''"), Replace(_2, "'", "''"), Replace(_3, "'", "''"))
                ' Sends the existence test and the insert together as one batch. The second
                ' argument is interpreted by MdlExecuteSQL and is False at both call sites in this
                ' class.
                AdoExe.ExecuteNonQuery(SQL, False)
            End Using

        Catch ex As Exception
            ' The full exception text is shown and the exception goes no further. The caller
            ' cannot tell that the row was not written, and Ελεγχος moves on to its next call once
            ' the box is closed.
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Removes every row whose three columns equal _1, _2 and _3. A triple with no matching row is
    ''' not an error and simply deletes nothing. In Ελεγχος it clears triples for codes such as
    ''' "3.2" that the script never inserts. For some "3.1" triples it runs before a matching
    ''' insert, so those rows come back with a new id and LastUpdate.
    ''' </summary>
    Private Sub διεγραψε(_1 As String, _2 As String, _3 As String)
        ' As in καταχωρησε, any failure from building or running the delete is caught below, so
        ' one failed delete does not stop the rest of the script.
        Try

            ' Uses the same template technique as καταχωρησε. The DELETE uses {0}, {1} and {2} in
            ' the same column order as the insert, so a triple passed to both methods addresses
            ' the same row.
            Dim Χ As New XElement("a")
            Χ.Add("
                                       Delete from ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 
	                                                where 
                                                        ΑΑΔΕκωδικόςΕίδουςΠαραστατικού = '{0}' and
                                                        ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = '{1}' and
                                                        ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = '{2}'
                                    ")
            ' The line breaks and spaces around the statement stay part of the text sent to the
            ' server and do not change what the DELETE matches.
            Dim SQL As String = Χ.Value

            ' A separate MdlExecuteSQL instance is opened for each delete as well, and the Using
            ' block releases it whether or not the statement succeeds.
            Using AdoExe As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                ' Quotes are doubled exactly as in the insert, so the WHERE values match what
                ' καταχωρησε stored. For example, "a'b" is sent as 'a''b', which SQL reads back as
                ' a'b.
                SQL = String.Format(SQL, Replace(_1, "'", "''"), Replace(_2, "'", "''"), Replace(_3, "'", "''"))
                ' Any result of ExecuteNonQuery is ignored, so deleting no rows, one row or
                ' several rows all count as success here.
                AdoExe.ExecuteNonQuery(SQL, False)
            End Using

        Catch ex As Exception
            ' Reports the same way as the insert. MsgBox blocks until the box is dismissed, and
            ' then Ελεγχος carries on with the next call.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Set once Dispose(Boolean) has run. It only guards the empty cleanup branch, because the
    ''' class keeps no connection or other resource between calls.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' This check stops repeated Dispose calls from entering the cleanup branch more than once.
        If Not Me.disposedValue Then
            ' disposing is True on the path through the public Dispose. The branch is empty
            ' because every MdlExecuteSQL is already released by its own Using block inside the
            ' helpers.
            If disposing Then
            End If
        End If
        ' Set after the check, so any later Dispose call sees True and skips the branch.
        Me.disposedValue = True
    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Public entry point for IDisposable. It forwards with disposing = True so that managed
    ''' cleanup would run, then tells the runtime that this object needs no finalization.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' The class declares no Finalize override, so beyond following the usual dispose pattern
        ' this call has no visible effect here.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
