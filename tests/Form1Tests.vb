Imports System.Collections.Generic
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports WindowsApplication1

' Drives Form1 as a user would. Message boxes are read and closed by a timer, so no test blocks.
Public Class Form1Tests

    ''' <summary>
    ''' The seven text boxes the clear button must empty; the clear test fills each with "5" first,
    ''' so an empty box afterwards proves the click cleared it.
    ''' </summary>
    Private ReadOnly Boxes As String() = {"TextBox_TE", "TextBox_dE", "TextBox_TL", "TextBox_res1", "TextBox_res2", "TextBox_nbdef", "TextBox_resdef"}

    Public Sub New()
        ' Invariant culture gives a point as decimal separator, so the expected texts such as
        ' "0.48" compare the same on any machine.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Find with True also searches nested containers; the (0) index throws when no control has
    ''' that name, and CType throws when the match is not a TextBox.
    ''' </summary>
    Private Shared Function Box(f As Form, name As String) As TextBox
        Return CType(f.Controls.Find(name, True)(0), TextBox)
    End Function

    ' Runs the action and returns the texts of the message boxes it showed, each closed once seen.
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, and the modal message box keeps pumping
        ' messages, so the tick can close the box and let the action's call return.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name = "MessageBoxForm" Then
                        ' This depends on the framework's internal message box type name and its
                        ' private text field, both read by reflection.
                        seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.Close()
                        ' Closing a form removes it from Application.OpenForms, so the loop stops
                        ' before the changed collection is enumerated again; a second box is
                        ' caught on a later tick.
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Disposing stops the timer, so it cannot tick into a later test.
            timer.Dispose()
        End Try
        Return seen
    End Function

    ' Fills the fields, clicks "Lancer le calcul" and returns the form with the messages it showed.
    Private Shared Function Compute(te As String, dE As String, tl As String, Optional nbdef As String = "", Optional ByRef shown As List(Of String) = Nothing) As Form1
        Dim f As New Form1
        f.Show()
        Box(f, "TextBox_TE").Text = te
        Box(f, "TextBox_dE").Text = dE
        Box(f, "TextBox_TL").Text = tl
        Box(f, "TextBox_nbdef").Text = nbdef
        shown = Messages(Sub() f.Button_calcul.PerformClick())
        Return f
    End Function

    <Fact>
    Public Sub StartOpensForm1AndClosingItEndsTheProgram()
        ' The True argument lets Activator call a non-public constructor, since the application
        ' class is created by reflection.
        Dim app = Activator.CreateInstance(GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication"), True)
        Dim opened As Form = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' Stopping first makes the handler run once.
                timer.Stop()
                opened = Application.OpenForms(0)
                opened.Close()
            End Sub
        timer.Start()
        ' Run blocks until the startup form closes, so the assertion below only runs after the
        ' tick has closed it.
        app.Run(New String() {})
        ' Form1 reads its icon from Form1.resx as it is built, and fails there without it.
        Assert.IsType(Of Form1)(opened)
    End Sub

    <Fact>
    Public Sub HelpButtonShowsTheInstructions()
        Using f As New Form1
            f.Show()
            Dim shown = Messages(Sub() f.Button2.PerformClick())
            Assert.Single(shown)
            Assert.StartsWith("Mode d'emploi :", shown(0))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheSevenBoxes()
        Using f As New Form1
            f.Show()
            For Each name In Boxes
                Box(f, name).Text = "5"
            Next
            f.Button3.PerformClick()
            For Each name In Boxes
                Assert.Equal("", Box(f, name).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ComputesMeanAndIntervalWithAndWithoutSampleDefects()
        Using f = Compute("50", "0", "1000")
            Assert.Equal("19", f.TextBox_res1.Text)
            Assert.Equal("0 - 71", f.TextBox_res2.Text)
        End Using
        ' The same sample and lot with two defects raises both the mean and the interval bounds.
        Using f = Compute("50", "2", "1000")
            Assert.Equal("57", f.TextBox_res1.Text)
            Assert.Equal("11 - 137", f.TextBox_res2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrNonNumericFieldAsksForItAndComputesNothing()
        ' Compute replaces shown through ByRef on each call, so each assertion sees only that
        ' run's messages.
        Dim shown As List(Of String) = Nothing
        Using f = Compute("50", "2", "", shown:=shown)
            ' One message and an empty result show that the check stops before any computation.
            Assert.Equal({"remplir Taille du Lot"}, shown)
            Assert.Equal("", f.TextBox_res1.Text)
        End Using
        Using f = Compute("abc", "2", "1000", shown:=shown)
            Assert.Equal({"remplir Taille échantillon"}, shown)
            Assert.Equal("", f.TextBox_res1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MoreDefectsThanTheSampleWarnsAndComputesNothing()
        Dim shown As List(Of String) = Nothing
        ' Twenty defects in a sample of ten trips the check, and neither result box is filled.
        Using f = Compute("10", "20", "100", shown:=shown)
            Assert.Equal({"Le nombre de défauts doit être inférieur à la taille de l'échantillon"}, shown)
            Assert.Equal("", f.TextBox_res1.Text)
            Assert.Equal("", f.TextBox_res2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FearedNumberInsideAndAboveTheInterval()
        ' "proba supérieur ou égal": the weight of the feared number itself counts.
        Using f = Compute("10", "0", "10", "1")
            Assert.Equal("0.48", f.TextBox_resdef.Text)
        End Using
        ' A feared number that is not a number gives no probability.
        Using f = Compute("50", "2", "1000", "x")
            Assert.Equal("11 - 137", f.TextBox_res2.Text)
            Assert.Equal("", f.TextBox_resdef.Text)
        End Using
        ' With the interval 11 - 137, a feared number of 100 lies inside and 140 above, and the
        ' probability falls from 0.11 to 0.02.
        Using f = Compute("50", "2", "1000", "100")
            Assert.Equal("0.11", f.TextBox_resdef.Text)
        End Using
        Using f = Compute("50", "2", "1000", "140")
            Assert.Equal("0.02", f.TextBox_resdef.Text)
        End Using
    End Sub

End Class
