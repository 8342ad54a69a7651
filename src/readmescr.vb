''' <summary>
''' Shows the text of Readme.txt, which frmremindem puts into TextBox1 from the Help menu.
''' </summary>
Public Class readmescr

End Class
