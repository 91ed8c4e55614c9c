Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports Xunit

' Each test gets a fresh BMI form and an empty results file; the user's own file is put back afterwards.
Public Class BMITests
    Implements IDisposable

    ''' <summary>
    ''' The tests expect the form to write its results to this file in the user's Documents folder,
    ''' so they read it back from here.
    ''' </summary>
    Private ReadOnly results_path As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "bmi_results.csv")
    ''' <summary>
    ''' Stays Nothing when no results file existed, which tells Dispose to delete rather than
    ''' restore.
    ''' </summary>
    Private ReadOnly saved_results As Byte()
    Private ReadOnly form As New BMI_Calculator.BMI

    ''' <summary>
    ''' The user's file is backed up and removed first, so the file checks in a test see only what
    ''' that test wrote.
    ''' </summary>
    Public Sub New()
        If File.Exists(results_path) Then
            saved_results = File.ReadAllBytes(results_path)
            File.Delete(results_path)
        End If
        ' Showing the form makes its buttons visible, which PerformClick needs before it raises
        ' Click.
        form.Show()
    End Sub

    ''' <summary>
    ''' The form is disposed before the file is restored or a file created by the test is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        If saved_results IsNot Nothing Then
            File.WriteAllBytes(results_path, saved_results)
        ElseIf File.Exists(results_path) Then
            File.Delete(results_path)
        End If
    End Sub

    ''' <summary>
    ''' Looks only among the form's top-level controls, by control Name.
    ''' </summary>
    Private Function Box(ByVal name As String) As Control
        Return form.Controls(name)
    End Function

    ''' <summary>
    ''' DirectCast throws if the named control is not a Button.
    ''' </summary>
    Private Function Button(ByVal name As String) As Button
        Return DirectCast(form.Controls(name), Button)
    End Function

    ' Clicks the button and returns the title of the message box it shows, closing that box.
    Private Function ClickForMessage(ByVal name As String) As String
        Dim title As String = Nothing
        ' PerformClick blocks while the modal box is open, so this UI-thread timer fires inside
        ' that box's message loop to read and close it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Any open form other than the one under test is taken to be
                                   ' the message box.
                                   Dim message = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot form)
                                   If message IsNot Nothing Then
                                       ' Stopped before closing, so a later tick can't pick up
                                       ' another window.
                                       timer.Stop()
                                       title = message.Text
                                       message.Close()
                                   End If
                               End Sub
        timer.Start()
        Button(name).PerformClick()
        ' If no other window appeared, title is still Nothing when returned.
        timer.Dispose()
        Return title
    End Function

    <Fact>
    Public Sub Start_OpensTheBMIWindow()
        ' Passing True lets Activator use a constructor that isn't public.
        Dim app = Activator.CreateInstance(GetType(BMI_Calculator.BMI).Assembly.GetType("BMI_Calculator.My.MyApplication"), True)
        ' Builds the main form without running the application's message loop.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main_form = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Assert.IsType(Of BMI_Calculator.BMI)(main_form)
        Assert.Equal("BMI Calculator 1.0", main_form.Text)
    End Sub

    <Fact>
    Public Sub Calculate_FeetInchesAndPounds()
        ' Only the weight is set, so the result depends on the form's default height and units.
        Box("Weight").Text = "154"
        Button("calculate").PerformClick()
        Assert.Equal("23.46", Box("result_bmi").Text)
        Assert.Equal("Ideal Weight", Box("interpretation_box").Text)
        Assert.Equal("Very low risk", Box("health_risks_box").Text)
        Assert.True(Button("record").Enabled)
    End Sub

    <Fact>
    Public Sub Calculate_CentimetresAndKG_ByEnterInWeight()
        ' The item text must match the form's combo entry exactly, spelling included.
        DirectCast(Box("height_type"), ComboBox).SelectedItem = "cantimeters"
        DirectCast(Box("weight_type"), ComboBox).SelectedItem = "KG"
        Box("Height").Text = "170"
        Box("Weight").Text = "70"
        ' OnKeyDown is protected, so it is invoked by reflection to simulate pressing Enter in the
        ' weight box.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box("Weight"), {New KeyEventArgs(Keys.Enter)})
        Assert.Equal("24.17", Box("result_bmi").Text)
    End Sub

    ''' <summary>
    ''' Expected texts are copied verbatim from the form, including spellings and the double space.
    ''' </summary>
    <Theory>
    <InlineData("100", "Anorexic", "High risk")>
    <InlineData("110", "Under Weight", "Some risk")>
    <InlineData("180", "Over Weight", "Some risk")>
    <InlineData("210", "Obesse", "Moderate Risk")>
    <InlineData("240", "Very Obesse", "High Risk")>
    <InlineData("300", "Morbidly Obesse", "Very High  Risk")>
    Public Sub Calculate_PutsEachBMIInItsBand(ByVal pounds As String, ByVal interpretation As String, ByVal risks As String)
        Box("Weight").Text = pounds
        Button("calculate").PerformClick()
        Assert.Equal(interpretation, Box("interpretation_box").Text)
        Assert.Equal(risks, Box("health_risks_box").Text)
    End Sub

    <Fact>
    Public Sub Calculate_RejectsMissingOrInvalidInput()
        ' With everything empty, the weight check is reported before the height check.
        Assert.Equal("Weight Missing", ClickForMessage("calculate"))
        Box("Weight").Text = "7.5"
        ' A decimal weight is rejected.
        Assert.Equal("Invalid Weight", ClickForMessage("calculate"))
        DirectCast(Box("height_type"), ComboBox).SelectedItem = "cantimeters"
        Box("Weight").Text = "70"
        Assert.Equal("Height Missing", ClickForMessage("calculate"))
        ' A height containing a space is rejected.
        Box("Height").Text = "1 70"
        Assert.Equal("Invalid Height", ClickForMessage("calculate"))
        Assert.Equal("", Box("result_bmi").Text)
        Assert.False(Button("record").Enabled)
    End Sub

    <Fact>
    Public Sub Record_WritesHeaderThenRowAndDisablesItself()
        Box("Weight").Text = "154"
        Button("calculate").PerformClick()
        Assert.Equal("Success", ClickForMessage("record"))
        Assert.Equal({"Date,BMI,Description,Risks", Format(Now(), "dd-MM-yy") & ",23.46,Ideal Weight,Very low risk"}, File.ReadAllLines(results_path))
        Assert.False(Button("record").Enabled)
    End Sub

    <Fact>
    Public Sub View_CreatesResultsFileBeforeHandingItOver()
        Try
            Button("view").PerformClick()
        Catch ex As Win32Exception
            ' Mono on Linux can't hand the file to the desktop.
        End Try
        ' After a click on View, the file already exists with only the header row.
        Assert.Equal({"Date,BMI,Description,Risks"}, File.ReadAllLines(results_path))
    End Sub

    <Fact>
    Public Sub ImageButton_OpensAbout()
        Button("Button1").PerformClick()
        ' Single fails if the About window did not open or opened twice.
        Dim about = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "About")
        Assert.Equal("BMI Calculator 1.0", about.Controls("Label1").Text)
        ' Closed so a leftover window can't be taken for a message box by ClickForMessage in a
        ' later test.
        about.Close()
    End Sub

End Class
