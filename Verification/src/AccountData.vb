Imports Verification.AccountBaseClass

Partial Class AccountData

	''' <summary>
	''' Populate data from a StringDictionary object
	''' </summary>
	''' <param name="d"></param>
	''' <remarks></remarks>
	Public Sub Fill(ByVal d As Specialized.StringDictionary)
		TxnAccounts.Rows.Clear()
		For Each de As DictionaryEntry In d
			TxnAccounts.AddTxnAccountsRow(de.Key, de.Value, False)
		Next
		TxnAccounts.AcceptChanges()
	End Sub

	''' <summary>
	''' Populate data from a List(of Account) object
	''' </summary>
	''' <param name="l"></param>
	''' <remarks></remarks>
	Public Sub Fill(ByVal l As List(Of Account))
		AccList.Rows.Clear()
		For Each a As Account In l
			AccList.AddAccListRow(a.Name, a.ToString, a.Currency)
		Next
		AccList.AcceptChanges()
	End Sub

	''' <summary>
	''' Private function to mark all currencies. To be used
	''' with a calling function to allow changes to be made
	''' to the existing data
	''' </summary>
	''' <remarks></remarks>
	Private Sub MarkAll()
		For Each r As TxnAccountsRow In TxnAccounts.Rows
			r.Mark = True
		Next
	End Sub

	''' <summary>
	''' Private function to delete all marked
	''' rows. To be used with a calling function
	''' to allow changes to be made to the existing
	''' data.
	''' </summary>
	''' <remarks></remarks>
	Private Sub DeleteAllMarked()
		' Select returns an array, so rows can be deleted while looping over it. Only currencies
		' absent from curlist are still marked here.
		For Each r1 As DataRow In TxnAccounts.Select("Mark = true")
			Dim r As TxnAccountsRow = CType(r1, TxnAccountsRow)
			r.Delete()
		Next
	End Sub

	''' <summary>
	''' Function to modify the list of currencies, by marking
	''' all existing currencies then deleting all that were marked.
	''' But, if the currency is in the new list, then unmark it.
	''' Then, for all the currencies that do not exist (the new ones)
	''' so add them.
	''' </summary>
	''' <param name="curlist"></param>
	''' <remarks></remarks>
	Public Sub UpdateCurrencies(ByVal curlist As List(Of String))
		' Marking must come first so that rows added in the loop below, which start unmarked,
		' survive the delete.
		MarkAll()
		For Each c As String In curlist
			Dim r As TxnAccountsRow = TxnAccounts.FindByCurrency(c)
			If r Is Nothing Then
				TxnAccounts.AddTxnAccountsRow(c, String.Empty, False)
			Else
				r.Mark = False
			End If
		Next
		'This deletes all the old currencies. Any remaining are the new ones
		DeleteAllMarked()
		' Deleted rows stay in Rows until AcceptChanges removes them, so Save would throw reading
		' Currency from a deleted row.
		TxnAccounts.AcceptChanges()
	End Sub

	''' <summary>
	''' To be used for saving to a registry structure (currency,account)
	''' </summary>
	''' <param name="d"></param>
	''' <remarks></remarks>
	Public Sub Save(ByVal d As Specialized.StringDictionary)
		d.Clear()
		Dim a As String
		For Each r As TxnAccountsRow In TxnAccounts.Rows
			' The Account getter throws on DBNull, so a missing account is saved as an empty
			' string.
			If r.IsAccountNull Then
				a = String.Empty
			Else
				a = r.Account
			End If
			d.Add(r.Currency, a)
		Next
		TxnAccounts.AcceptChanges()
	End Sub

End Class
