<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub Start_OpensTheWindow()
        Using form As New Form1
            form.Show()
            Assert.True(form.Visible)
            Assert.NotNull(form.PrintPreviewDialog1.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub Measure_ShowsTenTimingsTheirAverageAndItsRating()
        Using form As New Form1
            form.Show()
            form.Button1.PerformClick()

            Assert.Equal(10, form.ListBox1.Items.Count)
            Assert.Equal(Enumerable.Range(1, 10).Select(Function(n) n & "回目"), form.ListBox3.Items.Cast(Of String)())
            Dim heikin As Decimal = form.ListBox1.Items.Cast(Of Long)().Sum() / 10
            Assert.Equal("平均値　　" & heikin, form.TextBox1.Text)
            If heikin < 80 Then
                Assert.Equal("良い", form.TextBox2.Text)
                Assert.Empty(form.ListBox2.Items)
            ElseIf heikin < 110 Then
                Assert.Equal("普通", form.TextBox2.Text)
                Assert.Equal(2, form.ListBox2.Items.Count)
            Else
                Assert.Equal("悪い", form.TextBox2.Text)
                Assert.Equal(5, form.ListBox2.Items.Count)
            End If
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim form As New Form1
        form.Show()
        form.endo.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
