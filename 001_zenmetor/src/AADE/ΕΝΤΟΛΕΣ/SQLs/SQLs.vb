' Holds SQL Server query texts for the ΑΑΔΕ classification commands, written as XML literals whose
' text content becomes the string. Each string carries a {0} placeholder that callers must fill
' before running it. For the lookup of allowed characterisation codes, {0} is a document-type
' code. For the header fetch and for the script that rebuilds a document's classification rows,
' {0} is a document id. The strings are independent of one another and hold no state beyond their
' fixed text.
Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.SQLs
''' <summary>
''' Friend, so these query texts are reachable only from within the same assembly.
''' </summary>
Friend Module SQLs
    ''' <summary>
    ''' Lists the income and expense characterisation codes allowed for one document type. The
    ''' expense and income category tables are merged by UNION, and each row is tagged 'Εξοδο' or
    ''' 'Εσοδο' by its source table. The result is joined on Κωδικός to the E3 checks table. The
    ''' WHERE keeps rows whose document-type code equals {0}, which sits inside quotes, so an
    ''' apostrophe in the value must be doubled first. DISTINCT collapses repeated check rows, but a
    ''' code present in both category tables still yields one row per tag.
    ''' </summary>
    Public επελεξεΣωστοΚωδικοΧαρακτιρισμουΒασειΚωδΤιμ As String = <a>SELECT distinct 
	                                                                    [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων],
                                                                        t1.Περιγραφή,
	                                                                    t1.Εσοδο_Εξοδο 
                                                                    FROM 
	                                                                    ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3
                                                                    inner join
	                                                                    (
	                                                                    Select * 
                                                                        from 
	                                                                        (
	                                                                        SELECT 
			                                                                    Κωδικός,Περιγραφή ,'Εξοδο' As Εσοδο_Εξοδο
		                                                                    FROM 
			                                                                    ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων 
        
		                                                                    union 
        
		                                                                    SELECT 
			                                                                    Κωδικός,Περιγραφή, 'Εσοδο' As Εσοδο_Εξοδο
		                                                                    FROM 
			                                                                    ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων
		                                                                    ) as t0 
	                                                                    ) as t1 on t1.Κωδικός = ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων 
                                                                    Where
	                                                                    [ΑΑΔΕκωδικόςΕίδουςΠαραστατικού] = '{0}'
                                                                    </a>.Value

    ''' <summary>
    ''' Returns the header of one document, with {0} being its id: its date, number and
    ''' item-movement value, plus the counterparty's tax number, code and name. The INNER JOIN means
    ''' a document with no matching counterparty row returns no rows at all. The id is aliased to
    ''' ΠαραστατικόGUID for the caller.
    ''' </summary>
    Public sqlΑλλαΣτοιχειαΠαραστατικου As String = <a>SELECT        
                                                            Παραστατικά.id AS ΠαραστατικόGUID, Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό, Συναλλασσόμενοι.ΑΦΜ, Συναλλασσόμενοι.Κωδικός,Συναλλασσόμενοι.Επωνυμία, Παραστατικά.ΑξίαΚίνησηςΕιδών
                                                            FROM
                                                                Παραστατικά 
                                                            INNER JOIN
                                                                Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id
                                                            WHERE 
                                                                Παραστατικά.id = '{0}'
                                                        </a>.Value

    ''' <summary>
    ''' Rebuilds the classification rows of one document, whose id replaces {0}. The DELETE runs
    ''' first, so a rerun replaces the rows rather than duplicating them; it also clears any rows
    ''' with no document id. The INSERT then writes one row per distinct mix of item accounting
    ''' group, VAT category and accounting link model found on the document's item lines, with fresh
    ''' newid() and getdate() values. Because the combinations table is LEFT joined, a mix with no
    ''' configured entry still gets a row, but its ΑΑΔΕ codes are null. A document with no item
    ''' lines gets no rows.
    ''' </summary>
    Public ΑυτοματηΠροσθηκηΣτο_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί As String = <a>
                                
                                    declare @ParGUID as uniqueidentifier set @ParGUID = '{0}'--'abf57302-095b-4f41-9e7a-8bbd83c1fed2'

                                    delete from ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί where ΠαραστατικόGUID = @ParGUID or ΠαραστατικόGUID is null



                                    INSERT INTO ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
                                               ([id],
                                               [LastUpdate],
		                                       ΠαραστατικόGUID,
                                               ειδώνΛογιστικήΟμάδαGUID,
                                               κατηγορίαΦορολογίαςGUID,
                                               μοντέλοςΣύνδεσηςGUID,
		                                       ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού,
		                                       ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων,
		                                       ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID
                                               )

                                    select newid() as _newid,getdate() as _getdate,@ParGUID ,t0.ΕιδώνΛογιστικήΟμάδαGUID ,t0.ΣυναλΚατΦΠΑGUID,t0.ΜοντέλοΣύνδεσηςΜεΛογιστικήGUID,t0.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, t0.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, t0.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων 
                                     from
                                     (
                                    SELECT DISTINCT 
	                                    ΕιδώνΛογιστικήΟμάδα.id as ΕιδώνΛογιστικήΟμάδαGUID,
	                                    ΣυναλΚατΦΠΑ.id as ΣυναλΚατΦΠΑGUID,
	                                    ΜοντέλοΣύνδεσηςΜεΛογιστική.id as ΜοντέλοΣύνδεσηςΜεΛογιστικήGUID,

	                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού,
                                        ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων ,
                                        ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων 

                                    FROM 
	                                    Παραστατικά 
                                    INNER JOIN
	                                    ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id 
                                    INNER JOIN
	                                    ΚινήσειςΕιδών ON ΚινήσειςΕιδών.ΠαραστατικόGUID = Παραστατικά.id 
                                    INNER JOIN
	                                    Είδη ON Είδη.id = ΚινήσειςΕιδών.ΕίδουςGUID 
                                    LEFT OUTER JOIN
	                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων ON ΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUID = ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΜοντέλοΣύνδεσηςΓΛGUID AND 
                                                                          Παραστατικά.ΚατηγορίαΦΠΑGUID                = ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΚατηγορίαΦορολογίαςGUID AND 
                                                                          Είδη.ΕιδώνΛογιστικήΟμάδαGUID                = ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΕιδώνΛογιστικήΟμάδαGUID 
                                    INNER JOIN
	                                    ΕιδώνΛογιστικήΟμάδα ON ΕιδώνΛογιστικήΟμάδα.id = Είδη.ΕιδώνΛογιστικήΟμάδαGUID 
                                    INNER JOIN
	                                    ΣυναλΚατΦΠΑ ON ΣυναλΚατΦΠΑ.id = Παραστατικά.ΚατηγορίαΦΠΑGUID 
                                    INNER JOIN
	                                    ΜοντέλοΣύνδεσηςΜεΛογιστική ON ΜοντέλοΣύνδεσηςΜεΛογιστική.id = ΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUID 
                                    INNER JOIN
	                                    Συναλλασσόμενοι ON Συναλλασσόμενοι.id = Παραστατικά.ΣυναλλασσόμενοςGUID

                                    WHERE        
	                                    Παραστατικά.id = @ParGUID
	
	 
                                    ) as t0
                                </a>.Value()


End Module
End Namespace
