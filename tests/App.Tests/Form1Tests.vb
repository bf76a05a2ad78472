' Checks that the drawing-number box validates as its text changes: "2" passes, and a letter in
' second place logs exactly one red format error.
Namespace JALSAVEL
    ''' <summary>
    ''' STA apartment, which Windows Forms controls need.
    ''' </summary>
    <TestFixture, Apartment(Threading.ApartmentState.STA)>
    Public Class Form1Tests
        ' The macro window is reached behind the licence gate: the test creates it itself.
        <Test>
        Public Sub DrawingNumberCheckLogsAFormatErrorInRed()
            Using f As New Form1()
                Dim box As TextBox = f.Controls.Find("TextBox45", True)(0)
                box.Text = "2"
                box.Text = "2X"
                Dim log As ListView = f.Controls.Find("ListView1", True)(0)
                Assert.AreEqual(1, log.Items.Count)
                StringAssert.StartsWith("DRAWING NO FORMAT ERROR! FIRST TWO", log.Items(0).Text)
                Assert.AreEqual(Drawing.Color.Red, log.Items(0).ForeColor)
            End Using
        End Sub
    End Class
End Namespace
