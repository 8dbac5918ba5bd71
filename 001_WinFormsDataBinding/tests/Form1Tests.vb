''' <summary>
''' Shows Form1 and checks that the label's text and color follow the due-date picker: a date 15
''' days ahead gives the green remaining-days text, then moving to 3 days ago gives the red overdue
''' text.
''' </summary>
Public Class Form1Tests
    <Fact>
    Public Sub LabelFollowsDueDate()
        Using form As New WinFormsDataBinding.Form1
            form.Show()
            Dim lblInfo = form.Controls("lblInfo")
            Dim picker = CType(form.Controls("dtDatumSplatnosti"), DateTimePicker)

            Assert.Equal(Date.Today.AddDays(15), picker.Value.Date)
            Assert.Equal("Do splatnosti zostáva 15 dní", lblInfo.Text)
            Assert.Equal(Color.Green, lblInfo.ForeColor)

            picker.Value = DateTime.Now.AddDays(-3)
            Assert.Equal("Po splatnosti 3 dní", lblInfo.Text)
            Assert.Equal(Color.Red, lblInfo.ForeColor)
        End Using
    End Sub
End Class
