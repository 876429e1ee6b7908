' Searches product records from the chosen catalog database and shows them in a grid, where price
' and stock can be edited in place, then prints the grid as a paged report. FilterProducts reads
' the filter text and radio choices and fills prodList through ProductManager. DataBindViewer then
' binds prodList to the grid. Cell edits are written straight back through ProductManager.Save.
' Printing runs BeginPrint once to reset the shared layout fields, then PrintPage once per page,
' which resumes from nRowPos. DrawFooter uses the same page and row counters.
Imports System.Text.RegularExpressions

Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.IDAL
Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL
Public Class SellerDeckStockReporter
    Inherits ActinicForm


    ''' <summary>
    ''' Holds the current search results and is the grid's data source. It is created in Load, and
    ''' each search replaces it with the list that ProductManager returns.
    ''' </summary>
    Public prodList As ProductList

    Private Sub btnProcess_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click

        FilterProducts()

    End Sub

    ''' <summary>
    ''' Runs the search for the Process button, the Report button and the Enter key. Empty filter
    ''' text only flags the textbox. Otherwise the mode picks a ProductManager query, and the count
    ''' picks the result message.
    ''' </summary>
    Protected Sub FilterProducts()

        'Empty the DataGrid and DataSource
        prodList.Clear()

        If tbRefFilter.Text <> "" Then
            ErrorProvider1.Clear()

            If rbShort.Checked = True Then

                ' Short-description mode ignores the starts/ends options, which is why rbShort
                ' disables their panel.
                prodList = ProductManager.GetProdShortDescriptionMatch(myDatabaseManager.ConnString, tbRefFilter.Text, cbCaseSensitive.Checked)

            ElseIf rbRef.Checked = True Then

                If rbEndsWith.Checked = True And rbRef.Checked = True Then

                    prodList = ProductManager.GetProdRefEndsWith(myDatabaseManager.ConnString, tbRefFilter.Text, cbCaseSensitive.Checked)

                ElseIf rbStartsWith.Checked = True And rbRef.Checked = True Then

                    prodList = ProductManager.GetProdRefStartsWith(myDatabaseManager.ConnString, tbRefFilter.Text, cbCaseSensitive.Checked)

                End If

            End If

            ' Both branches rebind the grid, so an empty result still replaces any earlier rows
            ' and shows the grid.
            If prodList.Count > 0 Then

                lblResult.ForeColor = Drawing.Color.Black
                lblResult.Text = "There were " & prodList.Count & " records found"
                Me.DataBindViewer()

            Else
                lblResult.ForeColor = Drawing.Color.Red
                lblResult.Text = "No Records found that match '" & tbRefFilter.Text & "'"
                ' The binding is dropped before DataBindViewer binds the now-empty list again.
                DataGridView1.DataSource = Nothing
                Me.DataBindViewer()

            End If

        Else
            ErrorProvider1.SetError(tbRefFilter, "You cannot leave textbox blank!")

        End If

    End Sub

    ''' <summary>
    ''' Points the grid at prodList and makes the grid visible the first time results or an empty
    ''' result arrive.
    ''' </summary>
    Private Sub DataBindViewer()

        Try
            DataGridView1.DataSource = prodList
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        If DataGridView1.Visible = False Then
            DataGridView1.Visible = True
        End If

    End Sub

    Private Sub StockReporter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the columns defined on the form are shown. "Price" and "nStockOnHand" are looked up
        ' by name here and in CellFormatting.
        DataGridView1.AutoGenerateColumns = False
        ' A cleared price or stock cell writes 0 back to the bound product instead of a null.
        DataGridView1.Columns("Price").DefaultCellStyle.DataSourceNullValue = 0
        DataGridView1.Columns("nStockOnHand").DefaultCellStyle.DataSourceNullValue = 0
        prodList = New ProductList
        Me.LoadDataBase()
    End Sub

    ''' <summary>
    ''' Only builds the database manager when the saved folder differs from the default.
    ''' </summary>
    Private Sub LoadDataBase()

        ' "C:\" is the setting's default, before any site is chosen.
        If My.Settings.DatabaseFile <> "C:\" Then
            ' The catalog file is always ActinicCatalog.mdb inside the saved folder.
            myDatabaseManager = New garvidex.Actinic.DAL.DatabaseManager(My.Settings.DatabaseFile.ToString() & "\ActinicCatalog.mdb")
            lblDatabasePath.Text = My.Settings.DatabaseFile.ToString
            ' Raising DatabaseSelected is what enables btnReport, through the handler below.
            Me.RaiseDataBaseSelectedEvent()
        End If

    End Sub

    ''' <summary>
    ''' Saves price and stock whenever any cell in a row finishes editing. The product is read fresh
    ''' by the reference in cell 0, and both values are saved together.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit

        ' Save the edited price and stock of the product
        Dim row As DataGridViewRow = CType(CType(sender, DataGridView).CurrentRow, DataGridViewRow)
        ' Cell 0 holds the product reference. If no product matches, nothing is saved.
        Dim oUpdateProduct As garvidex.Actinic.BOL.Product = ProductManager.GetItem(myDatabaseManager.ConnString, CType(row.Cells(0).Value, String))

        If Not IsNothing(oUpdateProduct) Then
            ' Only an edit to the price column (index 3) is checked. Text such as "12.50" has a
            ' "." at index 2, so the method shows the message and exits without saving.
            If e.ColumnIndex = 3 Then
                If row.Cells(3).Value.ToString.IndexOf(".") > 0 Then
                    MsgBox("Please enter prices with decimals")
                    Exit Sub
                End If
            End If

            ' Price is saved as a whole number of pence. Column 2 is stock on hand and column 3 is
            ' price, by position.
            Dim iPrice As Integer = CType(row.Cells(3).Value, Integer)
            oUpdateProduct.Price = iPrice
            oUpdateProduct.nStockOnHand = CType(row.Cells(2).Value, Integer)
            ' The changed flag is set before the product is handed to Save.
            oUpdateProduct.HasChanged = True
            ProductManager.Save(myDatabaseManager.ConnString, oUpdateProduct)
        End If
    End Sub

    ''' <summary>
    ''' Shows the stored pence price as currency, while the underlying value stays in pence.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting

        ' The blank new-row placeholder has no value to convert, so it is skipped.
        If e.RowIndex <> DataGridView1.NewRowIndex Then
            If e.ColumnIndex = DataGridView1.Columns("Price").Index Then
                ' For example, 1999 becomes 19.99 and is shown as currency with 2 decimals.
                e.Value = FormatCurrency(Decimal.Divide(CDec(e.Value), 100), 2)
                e.FormattingApplied = True
            End If
        End If

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ' Enable the button once a database has been selected
    Private Sub StockReporter_DatabaseSelected() Handles MyClass.DatabaseSelected
        Me.btnReport.Enabled = True
    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        FilterProducts()
    End Sub

    ''' <summary>
    ''' The starts/ends-with options in pnlOptions2 only apply to reference searches.
    ''' </summary>
    Private Sub rbShort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbShort.CheckedChanged
        pnlOptions2.Enabled = False
    End Sub

    Private Sub rbRef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRef.CheckedChanged
        pnlOptions2.Enabled = True
    End Sub

#Region "Printing Code Section"
    ' Button on form to show print preview
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog edits PrintDocument1's own default page settings object, so the preview that
        ' follows uses the chosen margins and paper.
        Dim setpagedia As New PageSetupDialog
        Dim page As Printing.PageSettings = PrintDocument1.DefaultPageSettings
        setpagedia.PageSettings = page
        setpagedia.ShowDialog()

        Dim printPreview As New PrintPreviewDialog
        printPreview.Document = PrintDocument1
        printPreview.ShowDialog()

    End Sub

    ' Variables
    Private oStringFormat As StringFormat
    ''' <summary>
    ''' Used for text drawn over a combo box image. It does not wrap, and it trims with an ellipsis.
    ''' </summary>
    Private oStringFormatComboBox As StringFormat

    ''' <summary>
    ''' These controls are not shown on the form. They are reused for each cell of their type and
    ''' rendered to bitmaps to draw buttons, checkboxes and combo boxes on the page.
    ''' </summary>
    Private oButton As Button
    Private oCheckbox As CheckBox
    Private oComboBox As ComboBox

    ''' <summary>
    ''' Sum of the grid's column widths, set in BeginPrint and used to scale columns to the page
    ''' width.
    ''' </summary>
    Private nTotalWidth As Int16
    ''' <summary>
    ''' Index of the next grid row to print. It carries over between PrintPage calls, so each page
    ''' resumes where the last one stopped.
    ''' </summary>
    Private nRowPos As Int16
    ''' <summary>
    ''' True when the next row drawn must first be preceded by the report header and column
    ''' headings.
    ''' </summary>
    Private NewPage As Boolean
    Private nPageNo As Int16
    Private Header As String = "garvidex Actinic Stock Reporter Printout"
    ''' <summary>
    ''' Printed right-aligned in every page footer.
    ''' </summary>
    Private sUserName As String = "garvidex"

    ''' <summary>
    ''' Runs once per print or preview job and resets the counters PrintPage depends on. Page 1, row
    ''' 0 and a pending header make PrintPage rebuild the column layout and start from the top.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' Set the printing format for the strings
        oStringFormat = New StringFormat
        oStringFormat.Alignment = StringAlignment.Near
        oStringFormat.LineAlignment = StringAlignment.Center
        oStringFormat.Trimming = StringTrimming.EllipsisCharacter

        ' Set the printing format for the strings that are in the combo box
        oStringFormatComboBox = New StringFormat
        oStringFormatComboBox.LineAlignment = StringAlignment.Center
        oStringFormatComboBox.FormatFlags = StringFormatFlags.NoWrap
        oStringFormatComboBox.Trimming = StringTrimming.EllipsisCharacter

        ' Create a new Button
        oButton = New Button

        ' Create a new CheckBox
        oCheckbox = New CheckBox

        ' Create a new ComboBox
        oComboBox = New ComboBox

        ' Determine the total width of the DataGridView columns
        nTotalWidth = 0
        For Each oColumn As DataGridViewColumn In DataGridView1.Columns

            nTotalWidth += oColumn.Width
        Next

        ' Set the page number to 1
        nPageNo = 1

        ' Set the NewPage boolean to true
        NewPage = True

        ' Set the row position to 0
        nRowPos = 0

    End Sub


    ''' <summary>
    ''' Draws rows from nRowPos until the next row would not fit, then asks for another page. The
    ''' column layout is computed on page 1 and kept in Static locals, so later pages reuse it.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The total width of the columns when printed
        Dim nColumnPoint As Int16
        ' Static, so the height measured on page 1 is reused as the header and row height on every
        ' page.
        Static nHeight As Int16

        ' Declare the array lists to hold the column widths and types
        Static ColWidth As ArrayList
        Static ColPoints As ArrayList
        Static ColTypes As ArrayList

        If ColWidth Is Nothing Then
            ColWidth = New ArrayList
        End If
        If ColPoints Is Nothing Then
            ColPoints = New ArrayList
        End If
        If ColTypes Is Nothing Then
            ColTypes = New ArrayList
        End If

        Dim RowsPerPage As Short

        'Calculate the y position for the header and footer
        Dim y As Short = e.MarginBounds.Top
        'Calcualte the x position
        Dim x As Short = e.MarginBounds.Left


        ' Layout is rebuilt only on page 1, which BeginPrint guarantees at the start of every job.
        If nPageNo = 1 Then

            ColPoints.Clear()
            ColWidth.Clear()
            ColTypes.Clear()

            For Each oColumn As DataGridViewColumn In DataGridView1.Columns

                ' This reduces to column width × margin width ÷ total width. For example, a
                ' 100-wide column out of 400, on an 800-wide margin area, prints 200 wide.
                Dim nWidth As Int16 = ((oColumn.Width / nTotalWidth) * nTotalWidth) * (e.MarginBounds.Width / nTotalWidth)
                ' This runs for every column, so nHeight ends as the last column's measured header
                ' height plus 11.
                nHeight = e.Graphics.MeasureString(oColumn.HeaderText, oColumn.InheritedStyle.Font, nWidth).Height + 11

                ' Save width and height of headers
                ColPoints.Add(x)
                ColWidth.Add(nWidth)
                ColTypes.Add(oColumn.GetType)

                nColumnPoint += nWidth

                ' x advances by each printed width, so ColPoints holds each column's left edge.
                x += nWidth

            Next

        End If

        Do While nRowPos < DataGridView1.Rows.Count
            Dim oRow As DataGridViewRow = DataGridView1.Rows(nRowPos)

            ' For example, with a top margin of 100, a margin height of 900 and nHeight 30, a y of
            ' 950 gives 1010, which is past 1000, so the page ends. nRowPos is not advanced, so
            ' that row opens the next page.
            If y + nHeight * 2 > e.MarginBounds.Height + e.MarginBounds.Top Then

                DrawFooter(e, RowsPerPage)

                NewPage = True
                nPageNo += 1
                e.HasMorePages = True
                Exit Sub

            Else
                Dim i As Short
                If NewPage Then

                    ' Draw Header
                    e.Graphics.DrawString(Header, New Font(DataGridView1.Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - e.Graphics.MeasureString(Header, New Font(DataGridView1.Font, FontStyle.Bold), e.MarginBounds.Width).Height - 13)

                    ' Draw Columns & Gray Rectangles at top
                    y = e.MarginBounds.Top
                    i = 0
                    For Each oColumn As DataGridViewColumn In DataGridView1.Columns
                        ' Draw Gray Rectangles at top
                        e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(ColPoints(i), y, ColWidth(i), nHeight))
                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(ColPoints(i), y, ColWidth(i), nHeight))

                        ' Draw columns
                        e.Graphics.DrawString(oColumn.HeaderText, oColumn.InheritedStyle.Font, New SolidBrush(oColumn.InheritedStyle.ForeColor), New RectangleF(ColPoints(i), y, ColWidth(i), nHeight), oStringFormat)
                        i += 1

                    Next

                    NewPage = False

                End If

                ' y moves down before each row, so the first row lands just under the column
                ' headings.
                y += nHeight
                i = 0
                For Each oCell As DataGridViewCell In oRow.Cells

                    ' Each cell is drawn according to its column's type, taken from ColTypes by
                    ' the same index i as its position and width.
                    If ColTypes(i) Is GetType(DataGridViewTextBoxColumn) OrElse ColTypes(i) Is GetType(DataGridViewLinkColumn) Then

                        e.Graphics.DrawString(Convert.ToString(oCell.Value), oCell.InheritedStyle.Font, New SolidBrush(oCell.InheritedStyle.ForeColor), New RectangleF(ColPoints(i), y, ColWidth(i), nHeight), oStringFormat)

                    ElseIf ColTypes(i) Is GetType(DataGridViewButtonColumn) Then

                        oButton.Text = oCell.Value.ToString
                        oButton.Size = New Size(ColWidth(i), nHeight)

                        Dim oBitmap As New Bitmap(oButton.Width, oButton.Height)
                        oButton.DrawToBitmap(oBitmap, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
                        e.Graphics.DrawImage(oBitmap, New Point(ColPoints(i), y))

                    ElseIf ColTypes(i) Is GetType(DataGridViewCheckBoxColumn) Then

                        oCheckbox.Size = New Size(14, 14)
                        oCheckbox.Checked = CType(oCell.Value, Boolean)
                        Dim oCheckBoxBitmap As New Bitmap(ColWidth(i), nHeight)
                        Dim oTempGraphics As Graphics = Graphics.FromImage(oCheckBoxBitmap)
                        oTempGraphics.FillRectangle(Brushes.White, New Rectangle(0, 0, oCheckBoxBitmap.Width, oCheckBoxBitmap.Height))
                        ' The 14-pixel box is centred in a white cell-sized bitmap. A 100×30 cell
                        ' gives an offset of (43, 8).
                        oCheckbox.DrawToBitmap(oCheckBoxBitmap, New Rectangle(CInt(((oCheckBoxBitmap.Width - oCheckbox.Width) / 2)), CInt(((oCheckBoxBitmap.Height - oCheckbox.Height) / 2)), oCheckbox.Width, oCheckbox.Height))
                        e.Graphics.DrawImage(oCheckBoxBitmap, New Point(ColPoints(i), y))

                    ElseIf ColTypes(i) Is GetType(DataGridViewComboBoxColumn) Then

                        oComboBox.Size = New Size(ColWidth(i), nHeight)
                        Dim oBitmap As New Bitmap(oComboBox.Width, oComboBox.Height)
                        oComboBox.DrawToBitmap(oBitmap, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
                        e.Graphics.DrawImage(oBitmap, New Point(ColPoints(i), y))
                        ' The text is inset 1 pixel and stops 16 pixels short of the cell's right
                        ' edge.
                        e.Graphics.DrawString(oCell.Value.ToString, oCell.InheritedStyle.Font, New SolidBrush(oCell.InheritedStyle.ForeColor), New RectangleF(ColPoints(i) + 1, y, ColWidth(i) - 16, nHeight), oStringFormatComboBox)

                    ElseIf ColTypes(i) Is GetType(DataGridViewImageColumn) Then

                        Dim oCellSize As Rectangle = New Rectangle(ColPoints(i), y, ColWidth(i), nHeight)
                        Dim oImageSize As Size = CType(oCell.Value, Image).Size
                        ' The image is drawn at its own size, centred in the cell.
                        e.Graphics.DrawImage(oCell.Value, New Rectangle(ColPoints(i) + (((oCellSize.Width - oImageSize.Width) / 2)), y + ((oCellSize.Height - oImageSize.Height) / 2), CType(oCell.Value, Image).Width, CType(oCell.Value, Image).Height))

                    End If

                    ' Drawing cell borders
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(ColPoints(i), y, ColWidth(i), nHeight))

                    i += 1
                Next
            End If
            nRowPos += +1
            ' Counts the rows drawn on this page. DrawFooter uses the count to estimate the total
            ' pages.
            RowsPerPage += 1

        Loop

        ' Calculate the Total Pages
        DrawFooter(e, RowsPerPage)
        e.HasMorePages = False

    End Sub


    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal RowsPerPage As Int32)

        ' Total pages is the row count divided by the rows drawn on this page, rounded up. For
        ' example, 45 rows with 20 on the page gives "1 of 3". On the last page the total is
        ' this page's number.
        Dim sTotalPages As String = Math.Ceiling(DataGridView1.Rows.Count / RowsPerPage).ToString
        ' Once every row has been printed, the estimate is replaced by the actual page count.
        If nRowPos >= DataGridView1.Rows.Count Then
            sTotalPages = nPageNo.ToString
        End If
        Dim sPageNo As String = nPageNo.ToString + " of " + sTotalPages

        ' Draw the user name at the bottom of the page
        e.Graphics.DrawString(sUserName, DataGridView1.Font, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(sUserName, DataGridView1.Font, e.MarginBounds.Width).Width), e.MarginBounds.Top + e.MarginBounds.Height + 7)

        ' print date and time at the bottom of the page
        e.Graphics.DrawString(Now.ToLongDateString + " " + Now.ToShortTimeString(), DataGridView1.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + e.MarginBounds.Height + 7)

        ' Draw the page number at the bottom of the page
        e.Graphics.DrawString(sPageNo, DataGridView1.Font, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(sPageNo, DataGridView1.Font, e.MarginBounds.Width).Width) / 2, e.MarginBounds.Top + e.MarginBounds.Height + 31)

    End Sub

#End Region


    Private Sub tbRefFilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbRefFilter.KeyPress
        ' Pressing Enter (character 13) in the filter box runs the same search as the buttons.
        If e.KeyChar = Chr(13) Then

            FilterProducts()

        End If

    End Sub

    ''' <summary>
    ''' Replaces the grid's default data-error handling with a message. This covers price or stock
    ''' text that cannot be converted to the bound values.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError

        MsgBox("There has been an error with the data entered. Make sure and enter pricing using pence and stock using whole numbers!", MsgBoxStyle.Critical, "Warning!")

    End Sub
End Class
