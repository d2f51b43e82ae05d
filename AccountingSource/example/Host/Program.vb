Imports System.IO
Imports AccountingSource

''' <summary>
''' Does a host's part: loads each connector file named (by default the example's TextBooks.dll and
''' a file that is not there), shows the status box, and makes the connector's calls.
''' </summary>
Module Program
    ''' <summary>
    ''' Each argument is a path to a connector file, tried in turn.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        If args.Length = 0 Then args = New String() {Path.Combine(here, "TextBooks.dll"), Path.Combine(here, "Missing.dll")}
        For Each file As String In args
            ' Using disposes each connector when its turn ends, even if one of its calls throws.
            Using source As IAccountSource = AccountSource.Load(file)
                Console.WriteLine("{0}: {1} ({2} {3}, {4})", Path.GetFileName(file), source.Name, source.AccountingName, source.Version, source.GetType.FullName)
                Dim box As New StatusBox("Opening " & source.Name)
                box.Show()
                ' Lets the status box paint before the calls that follow block the UI thread.
                Application.DoEvents()
                ' Asks for write access because this run writes a count and barcodes.
                If source.Open(False) Then
                    Dim alt As New Items.AltBarcodeDataTable
                    Dim groups As New Items.GroupsDataTable
                    Dim list As Items.ItemsDataTable = source.GetItems(alt, groups)
                    ' alt and groups are filled by GetItems, so their row counts are read only
                    ' after that call.
                    Console.WriteLine("  {0}: {1}; {2} items, {3} alternate barcodes, {4} groups", source.SourceLabel, source.CurrentSourceName, list.Rows.Count, alt.Rows.Count, groups.Rows.Count)
                    For Each item As Items.ItemsRow In list
                        Console.WriteLine("    {0}" & vbTab & "{1}" & vbTab & "{2}", item.Name, item.Barcode, item.Description)
                    Next
                    Console.WriteLine("  employees: " & String.Join(", ", source.GetEmployees))
                    box.Text = "Writing the count"
                    Dim counts As New Items.InvUpdatesDataTable
                    ' Each run appends another numbered count with these two items.
                    counts.AddInvUpdatesRow("Widget", 12)
                    counts.AddInvUpdatesRow("Bolt", 240)
                    Console.WriteLine("  count written as number " & source.SetInvCount("Example count", counts))
                    Dim barcodes As New Items.BarcodeUpdatesDataTable
                    ' Only an item named Glue in the source gets this barcode.
                    barcodes.AddBarcodeUpdatesRow("Glue", "0033")
                    Console.WriteLine("  barcodes written: " & source.SetBarcodes(barcodes))
                    source.Close()
                Else
                    ' The settings form is read only for its title, then disposed.
                    Using settings As Form = source.Settings
                        Console.WriteLine("  not open; its settings window: " & settings.Text)
                    End Using
                End If
                ' Closes the status box before the connector is disposed.
                box.Close()
            End Using
        Next
    End Sub
End Module
