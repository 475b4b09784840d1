''' <summary>
''' Holds no code of its own; while module 4 is read, the dashboard moves the hand and the mass
''' and stretches the spring from its fixed left end to the mass.
''' </summary>
Public Class Form6_MassSpringDamper

End Class
