Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices.Marshal
Imports glblControls

Public Class Form1
    Dim Explorer As SHDocVw.InternetExplorer

    'This button opens the about form.
    Private Sub BtnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAbout.Click
        Dim AboutForm As New AboutForm
        AboutForm.ShowDialog()
    End Sub

    'this button will close the form.
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    'this button clears all of the numbers in the previous numbers textbox.
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxbPreviousNumbers.Text = ""
    End Sub

    'this button will generate the actual random number and 
    'the other elements involved with incrementation, generating the numbers to the minimum, and maximum values,
    'and so on. 
    Private Sub BtnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerate.Click
        ' Both boxes must hold text before the range check; Val compares them as numbers, so a
        ' minimum of 9 and maximum of 10 pass.
        If TxbMin.Text = "" Or TxbMax.Text = "" Then
            MessageBox.Show("You must enter numbers in to the boxes!", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Val(TxbMin.Text) > Val(TxbMax.Text) Then
            MessageBox.Show("The Minimum value can not be more than the Maximum value", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Randomize()
        Dim intValue As Integer
        ' Masking the tick count to its low 31 bits keeps it non-negative and within Integer
        ' range, so CInt cannot overflow.
        Dim objRandom As New Random(CInt(DateTime.Now.Ticks And &H7FFFFFFF))

        ' Next excludes its upper bound, so adding 1 makes the maximum reachable: a range of 3 to
        ' 5 yields 3, 4 or 5.
        intValue = objRandom.Next(CInt(TxbMin.Text), CInt(CDbl(TxbMax.Text) + 1))

        lblNumber.Text = CStr(intValue)
        ' Every entry ends with a comma and space, so after three clicks the history reads like
        ' "3, 7, 5, ".
        TxbPreviousNumbers.Text += CStr(intValue) & ", "

    End Sub

    'this just alters the interface aspect of the form.
    'basically, the form looks a bit cooler.
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' This runs on every repaint, redrawing the steel-blue band behind the header label.
        Dim graphLoc As Graphics = Me.CreateGraphics
        Dim brushLoc As SolidBrush = New SolidBrush(Color.SteelBlue)
        brushLoc.Color = Color.SteelBlue
        graphLoc.FillRectangle(brushLoc, 0, 0, 450, 55)
        brushLoc.Dispose()
        graphLoc.Dispose()
    End Sub

    'LinkLabel1 lets the user jump to the web for more downloads.
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Explorer As New SHDocVw.InternetExplorer
        Explorer.Navigate("http://www.tallpine-software.example/")
        Explorer.Visible = True
    End Sub

End Class
