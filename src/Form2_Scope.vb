''' <summary>
''' Holds no code of its own; the dashboard draws the wide scope copy into PictureBox1 while it
''' reads, and shows PictureBox2 once the plot has wrapped.
''' </summary>
Public Class Form2_Scope

End Class
