' Shows a small help window that lists the summary functions available in report expressions, each
' with a one-line description. The constructor builds a complete HTML page as a single string,
' with inline CSS and a two-column table holding one row per function. It then gives that string
' to the embedded browser control. The button only closes the window. InitializeComponent has to
' run first because it creates WebBrowser1 and Button1, which the rest of the code uses.
Namespace Designer
Friend Class FrmFunctionHelp

    ''' <summary>
    ''' The page is built once, at construction. To change the help text, edit the string fragments
    ''' below; nothing is loaded from a file or resource.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Stops the browser from moving to another page after the first one loads, so the user
        ' cannot click away from the help table.
        WebBrowser1.AllowNavigation = False
        Dim s As String
        s = "<html>"
        s &= "<body>"
        s &= "<head><style type=""text/css"">"
        ' The table draws only its top and right borders, and each cell draws only its bottom and
        ' left ones. With zero cell spacing these meet to form a single one-pixel grid, and no
        ' line is drawn twice.
        s &= "table.filtereditemlisttable {	width: 95%; margin-top: .6em;margin-bottom: .3em;border-width: 1px 1px 0px 0px;border-style: solid;	border-color: #999999;	background-color: #999999; 	font-size: 100%; }"
        ' The white cell background covers the grey table background, so grey shows only where the
        ' borders are.
        s &= "td { border-style: solid; border-width: 0px 0px 1px 1px;border-style: solid;border-color: #999999;padding: 4px 6px;text-align: left;vertical-align: top; background-color: #ffffff;}"
        s &= "</style></head>"
        ' The header row sets the column split at 30% for the name and 70% for the description.
        ' CellSpacing 0 is needed for the border scheme above to line up.
        s &= "<h4 class=dxh4>Function Members</h4><TABLE CLASS=""FilteredItemListTable"" CellSpacing=""0""><TR VALIGN=""top""><TH width=""30%"">Member</TH><TH width=""70%"">Description</TH></TR>"
        ' Each row repeats the same markup and changes only the bold function name and its
        ' description. New functions are added by copying one row.
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>Sum</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the total of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>Avg</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the average of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>Count</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the count of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>Min</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the minimum of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>Max</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the maximum of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>Var</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the variance of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>VarP</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the population variance of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>StdDev</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the standard deviation of all values within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>StdDevP</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the population standard deviation of all values within the specified summary region (group, page or report).</TD></TR>"
        ' Rows whose names start with D describe the same aggregates, but computed over the
        ' distinct values of another field.
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DSum</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the total based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DAvg</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the average based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DCount</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the distinct count based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DVar</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the variance based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DVarP</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the population distinct variance based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DStdDev</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the standard deviation based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "<TR><TD CLASS=MemberNameCell WIDTH=""30%""><strong>DStdDevP</strong></TD><TD CLASS=""DescriptionCell"" WIDTH=""70%"">Calculates the population standard deviation based on the distinct values of another field within the specified summary region (group, page or report).</TD></TR>"
        s &= "</TABLE>"
        s &= "</body></html>"
        ' Setting DocumentText renders the string directly, with no file or URL involved.
        WebBrowser1.DocumentText = s
    End Sub

    ''' <summary>
    ''' Closing the form is the button's only action; the Handles clause connects it to Button1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace
