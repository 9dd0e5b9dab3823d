Imports System.Collections.Generic

Namespace Ledger
	Public Class Invoices
		Public Property Number As String

		''' <summary>
		''' Prices of 0 or less are skipped. Every other price adds to the discount 10% of itself
		''' above 100, 5% above 50 and 2% otherwise, and tax is rate percent of the discounted sum.
		''' For example, 120 and 40 at rate 24 give discount 12.8, tax 35.328 and result 182.528.
		''' </summary>
		Public Function InvoiceTotal(prices As IEnumerable(Of Decimal), rate As Decimal) As Decimal
			Dim total As Decimal = 0
			Dim discount As Decimal = 0
			Dim count As Integer = 0
			For Each price As Decimal In prices
				If price <= 0 Then Continue For
				count = count + 1
				total = total + price
				If price > 100 Then
					discount = discount + price / 10
				ElseIf price > 50 Then
					discount = discount + price / 20
				Else
					discount = discount + price / 50
				End If
			Next
			If count > 10 Then discount = discount + total / 100
			If discount > total / 2 Then discount = total / 2
			Dim tax As Decimal = (total - discount) * rate / 100
			Dim result As Decimal = total - discount + tax
			If result < 0 Then result = 0
			System.Console.WriteLine("{0} items, total {1}, discount {2}, tax {3}", count, total, discount, tax)
			Return result
		End Function
	End Class
End Namespace
