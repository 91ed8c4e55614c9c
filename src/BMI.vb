' Calculates body mass index on a Windows form from a weight and a height, classifies it into a
' weight band with a risk label, and can append the result to a CSV file in the user's Documents
' folder. BMI_Load fills the unit and feet/inch drop-downs. calculate_Click validates input,
' converts to pounds and inches, shows the result and enables recording. record_Click and
' view_Click both call initialize_results_file first, so the file exists with a header row before
' it is appended to or opened.
Imports System.Text.RegularExpressions

Public Class BMI
    ''' <summary>
    ''' These strings are compared literally in calculate_Click ("cantimeters" and "KG"), so
    ''' changing an entry here changes which conversion branch runs.
    ''' </summary>
    Private height_type_values() As String = {"inches", "cantimeters"}
    ''' <summary>
    ''' Entries carry unit marks; calculate_Click strips every non-digit before converting, so "5 '"
    ''' becomes 5.
    ''' </summary>
    Private feet_values() As String = {"1 '", "2 '", "3 '", "4 '", "5 '", "6 '", "7 '"}
    Private inches_values() As String = {"0 """, "1 """, "2 """, "3 """, "4 """, "5 """, "6 """, "7 """, "8 """, "9 """, "10 """, "11 """}
    Private weight_type_values() As String = {"pounds", "KG"}
    Private affiliate_link As String = "http://weightinfo.example/BMI.html"
    Private results_file_name As String = "bmi_results.csv"


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(affiliate_link)
    End Sub

    Private Sub calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calculate.Click


        If Weight.Text = "" Then
            MessageBox.Show("Please enter your weight", "Weight Missing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Weight.Focus()
            Return
        End If


        Dim height_weight_valid As MatchCollection

        ' The pattern accepts only one or more digits, so decimals, signs and spaces are rejected;
        ' the same check is reused for a centimeter height below.
        height_weight_valid = Regex.Matches(Weight.Text, "^[0-9]+$")
        If height_weight_valid.Count = 0 Then
            MessageBox.Show("The weight you entered is invalid", "Invalid Weight", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Weight.Focus()
            Return
        End If


        ' Height text is checked only in centimeter mode; otherwise the height comes from the feet
        ' and inches drop-downs.
        If Height.Text = "" And height_type.Text = "cantimeters" Then
            MessageBox.Show("Please enter your height", "Height Missing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Height.Focus()
            Return
        ElseIf Height.Text <> "" And height_type.Text = "cantimeters" Then
            height_weight_valid = Regex.Matches(Height.Text, "^[0-9]+$")
            If height_weight_valid.Count = 0 Then
                MessageBox.Show("The height you entered is invalid", "Invalid Height", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Height.Focus()
                Return
            End If
        End If


        ' Assigning to Integer rounds to whole pounds, and the KG conversion is stored back into
        ' it too, e.g. 70 KG gives 154.322, kept as 154.
        Dim pounds As Integer = Convert.ToDouble(Weight.Text)
        If weight_type.Text = "KG" Then
            pounds *= 2.2046
        End If


        Dim total_inches As Integer = 0
        If height_type.Text = "cantimeters" Then
            ' Also rounded to whole inches on assignment, e.g. 170 cm gives 66.929, stored as 67.
            total_inches = Convert.ToDouble(Height.Text) * 0.3937
        Else
            Dim feet_only As String = System.Text.RegularExpressions.Regex.Replace(feet.Text, "[^\d]", "")
            Dim inches_only As String = System.Text.RegularExpressions.Regex.Replace(inches.Text, "[^\d]", "")
            total_inches = Convert.ToDouble(feet_only) * 12 + Convert.ToDouble(inches_only)
        End If

        Dim bmi_value As Double

        ' Imperial BMI formula: for 150 pounds at 5'8" (68 inches), 150 * 704.5 / 4624 is about
        ' 22.854, rounded below to 22.85.
        bmi_value = pounds * 704.5 / (total_inches * total_inches)
        bmi_value = Math.Round(bmi_value, 2)

        Dim interpretation As String = Nothing
        Dim health_risks As String = Nothing

        ' Because the value is rounded to two decimals first, 24.99 and 25 are adjacent possible
        ' values and each result falls in one band; 22.85 lands in "Ideal Weight".
        If bmi_value < 16 Then
            interpretation = "Anorexic"
            health_risks = "High risk"
        ElseIf bmi_value >= 16 And bmi_value < 18.5 Then
            interpretation = "Under Weight"
            health_risks = "Some risk"
        ElseIf bmi_value >= 18.5 And bmi_value <= 24.99 Then
            interpretation = "Ideal Weight"
            health_risks = "Very low risk"
        ElseIf bmi_value >= 25 And bmi_value <= 29.99 Then
            interpretation = "Over Weight"
            health_risks = "Some risk"
        ElseIf bmi_value >= 30 And bmi_value <= 34.99 Then
            interpretation = "Obesse"
            health_risks = "Moderate Risk"
        ElseIf bmi_value >= 35 And bmi_value <= 39.99 Then
            interpretation = "Very Obesse"
            health_risks = "High Risk"
        ElseIf bmi_value >= 40 Then
            interpretation = "Morbidly Obesse"
            health_risks = "Very High  Risk"
        End If

        result_bmi.Text = bmi_value
        interpretation_box.Text = interpretation
        health_risks_box.Text = health_risks

        ' Recording is enabled only after a successful calculation; record_Click disables it again
        ' so each result is appended once.
        record.Enabled = True

    End Sub

    Private Sub record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles record.Click

        ' Nothing is written before the first calculation.
        If result_bmi.Text = "" Then
            Return
        End If

        Dim folder = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        initialize_results_file(folder)

        ' One unquoted CSV row per record, with a day-month-two-digit-year date, matching the
        ' header written by initialize_results_file.
        Dim results As String = Format(Now(), "dd-MM-yy") & "," & result_bmi.Text & "," & interpretation_box.Text & "," & health_risks_box.Text & vbCrLf
        ' The True argument appends, so earlier rows are kept.
        My.Computer.FileSystem.WriteAllText(folder + "\" + results_file_name, results, True)

        MessageBox.Show("Your BMI result has been recorded", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        record.Enabled = False

    End Sub

    ''' <summary>
    ''' Writes the header only when the results file is missing, so callers can run it every time
    ''' without duplicating the header.
    ''' </summary>
    Private Sub initialize_results_file(ByVal folder)

        If My.Computer.FileSystem.FileExists(folder & "\" & results_file_name) Then
            Return
        End If

        Dim results As String = "Date,BMI,Description,Risks" & vbCrLf

        My.Computer.FileSystem.WriteAllText(folder & "\" & results_file_name, results, True)

    End Sub

    Private Sub view_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles view.Click

        Dim folder = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        initialize_results_file(folder)

        ' Opens the CSV with the program the system associates with it; the call above ensures the
        ' file exists.
        Process.Start(folder + "\" + results_file_name)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        About.Show()
    End Sub

    Private Sub BMI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        height_type.DataSource = height_type_values
        feet.DataSource = feet_values
        ' Indexes 4 and 8 preselect 5' and 8".
        feet.SelectedIndex = 4
        inches.DataSource = inches_values
        inches.SelectedIndex = 8
        weight_type.DataSource = weight_type_values

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Process.Start(affiliate_link)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Process.Start(affiliate_link)

    End Sub

    Private Sub result_bmi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles result_bmi.TextChanged

    End Sub

    Private Sub Weight_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Weight.KeyDown
        ' Lets Enter in the weight box run the same validation and calculation as the button.
        If e.KeyCode = Keys.Enter Then
            calculate_Click(sender, e)
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start(affiliate_link)
    End Sub
End Class
