''' <summary>
''' Shows a Google custom-search box prefilled with the term passed to the constructor, rendered as
''' generated HTML inside the WebBrowser1 control. The constructor stores the term, and the Load
''' handler, which runs later when the form is first shown, builds the page string and hands it to
''' the browser. Any failure in either step goes to ReportError.
''' </summary>
Public Class Search
    Dim txtHTML As String
    Dim SearchFor As String
    Private Sub Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtHTML = "<center>" & vbNewLine
            txtHTML = txtHTML & "<form method='get' action='http://www.google.com/custom' target='_top'>" & vbNewLine
            txtHTML = txtHTML & "<table bgcolor='#ffffff'><tr><td nowrap='nowrap' valign='top' align='left' height='32'><a href='http://www.google.com/'><img src='http://www.google.com/logos/Logo_25wht.gif' border='0' alt='Google' align='middle'></img></a><br/>"
            ' HtmlEncode escapes quotes and angle brackets, so a term such as a'b cannot end the
            ' single-quoted value attribute early.
            txtHTML = txtHTML & "<label for='sbi' style='display: none'>Enter your search terms</label><input type='text' name='q' size='31' maxlength='255' value='" & System.Net.WebUtility.HtmlEncode(SearchFor) & "' id='sbi'/><label for='sbb' style='display: none'>Submit search form</label><input type='submit' name='sa' value='Search' id='sbb'/><input type='hidden' name='client' value='YOUR_ADSENSE_CLIENT_ID'/>"
            txtHTML = txtHTML & "<input type='hidden' name='forid' value='1'/><input type='hidden' name='channel' value='YOUR_SEARCH_CHANNEL_ID'/><input type='hidden' name='ie' value='ISO-8859-1'/><input type='hidden' name='oe' value='ISO-8859-1'/><input type='hidden' name='cof' value='GALT:#008000;GL:1;DIV:#336699;VLC:663399;AH:center;BGC:FFFFFF;LBGC:336699;ALC:0000FF;LC:0000FF;T:000000;GFNT:0000FF;GIMP:0000FF;FORID:1'/><input type='hidden' name='hl' value='en'/></td></tr></table>"
            txtHTML = txtHTML & "<script type='text/javascript'><!--google_ad_client = 'YOUR_ADSENSE_CLIENT_ID';google_ad_width = 180;google_ad_height = 60;google_ad_format = '180x60_as_rimg';google_cpa_choice = 'YOUR_CPA_CHOICE_ID';google_ad_channel = 'YOUR_AD_CHANNEL_ID';/--></script><script type='text/javascript' src='http://pagead2.googlesyndication.com/pagead/show_ads.js'></script></form></center>"

            ' Assigning DocumentText replaces the browser's page with the built string instead of
            ' navigating to a URL.
            WebBrowser1.DocumentText = txtHTML
        Catch ex As Exception
            ReportError("Search_Load ", ex)
        End Try
    End Sub
    Public Sub New(ByVal SearchString As String)
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Search_Load reads this field, so the term must arrive through this constructor
            ' before the form is shown.
            SearchFor = SearchString
        Catch ex As Exception
            ReportError("Search_New ", ex)
        End Try
    End Sub
End Class
