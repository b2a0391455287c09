' Stand-in for the third-party Aero form FixSoft.Fixed.Forms.HyperAero, which no registry serves.
' It is a plain Form with the members the project calls. Glass, animations and sounds are
' rendering and are not rebuilt: they are plain properties. The power calls act on the machine
' and are not rebuilt either: each one only writes one line naming the call and its argument.
Public Class HyperAero
    Inherits Form

    Public Enum AnimationMode
        None
        Zoom
    End Enum

    Public Enum SoundMode
        None
        System
    End Enum

    Public Property AeroBackgroundEnabled As Boolean
    Public Property StartAnimationMode As AnimationMode
    Public Property EndAnimationMode As AnimationMode
    Public Property StartSoundMode As SoundMode
    Public Property RealIcon As Icon

    Public Sub LogOff()
        Console.WriteLine("LogOff()")
    End Sub

    Public Sub ShutDown(ByVal mode As Integer)
        Console.WriteLine("ShutDown(" & mode & ")")
    End Sub

    Public Sub Restart(ByVal mode As Integer)
        Console.WriteLine("Restart(" & mode & ")")
    End Sub

    Public Sub StandBy()
        Console.WriteLine("StandBy()")
    End Sub

    Public Sub Hibernate()
        Console.WriteLine("Hibernate()")
    End Sub
End Class
