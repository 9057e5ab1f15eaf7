Imports System

Namespace InventorBuilder

    ''' <summary>
    ''' Friend keeps these values visible only inside this assembly, and because they are Const,
    ''' their values are substituted into calling code at compile time.
    ''' </summary>
    Friend Class VersionInfo

#Region " Constants "

        ''' <summary>
        ''' The version has four dot-separated parts, and its first part equals
        ''' ProductVersionNumberMajor, so changing one without the other leaves the two mismatched.
        ''' </summary>
        Public Const AssemblyVersion As String = "31.0.18600.0001"
        Public Const ProductVersionYear As String = "2027"
        Public Const ProductVersionNumberMajor As String = "31"


        Public Const CopyRightFrom1996 As String = "Copyright © 1996–2026 Autodesk, Inc."
        Public Const CopyRightFrom1997 As String = "Copyright © 1997–2026 Autodesk, Inc."
        Public Const CopyRightFrom1998 As String = "Copyright © 1998–2026 Autodesk, Inc."
        Public Const CopyRightFrom1999 As String = "Copyright © 1999–2026 Autodesk, Inc."
        Public Const CopyRightFrom2000 As String = "Copyright © 2000–2026 Autodesk, Inc."
        Public Const CopyRightFrom2001 As String = "Copyright © 2001–2026 Autodesk, Inc."
        Public Const CopyRightFrom2002 As String = "Copyright © 2002–2026 Autodesk, Inc."
        Public Const CopyRightFrom2003 As String = "Copyright © 2003–2026 Autodesk, Inc."
        Public Const CopyRightFrom2004 As String = "Copyright © 2004–2026 Autodesk, Inc."
        Public Const CopyRightFrom2005 As String = "Copyright © 2005–2026 Autodesk, Inc."
        Public Const CopyRightFrom2006 As String = "Copyright © 2006–2026 Autodesk, Inc."
        Public Const CopyRightFrom2007 As String = "Copyright © 2007–2026 Autodesk, Inc."
        Public Const CopyRightFrom2008 As String = "Copyright © 2008–2026 Autodesk, Inc."
        Public Const CopyRightFrom2009 As String = "Copyright © 2009–2026 Autodesk, Inc."
        Public Const CopyRightFrom2010 As String = "Copyright © 2010–2026 Autodesk, Inc."
        Public Const CopyRightFrom2011 As String = "Copyright © 2011–2026 Autodesk, Inc."
        Public Const CopyRightFrom2012 As String = "Copyright © 2012–2026 Autodesk, Inc."
        Public Const CopyRightFrom2013 As String = "Copyright © 2013–2026 Autodesk, Inc."
        Public Const CopyRightFrom2014 As String = "Copyright © 2014–2026 Autodesk, Inc."
        Public Const CopyRightFrom2015 As String = "Copyright © 2015–2026 Autodesk, Inc."
        Public Const CopyRightFrom2016 As String = "Copyright © 2016–2026 Autodesk, Inc."
        Public Const CopyRightFrom2017 As String = "Copyright © 2017–2026 Autodesk, Inc."
        Public Const CopyRightFrom2018 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2019 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2020 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2021 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2022 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2023 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2024 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2025 As String = "Copyright © 2026 Autodesk, Inc."
        Public Const CopyRightFrom2026 As String = "Copyright © 2026 Autodesk, Inc."

#End Region ' Constants

#Region " Constructors "

        ''' <summary>
        ''' The private constructor stops any instance from being created. Every member is a Const,
        ''' and so implicitly Shared, and is reached through the class name alone.
        ''' </summary>
        Private Sub New()

        End Sub

#End Region ' Constructors

    End Class

End Namespace
