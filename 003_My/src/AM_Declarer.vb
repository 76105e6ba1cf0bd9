' Holds the root folder path that AMLoadLog reads daily log files from.
Option Explicit On
Option Strict On
Option Infer Off

Imports BRIROVO.Utility

Public Module AM_Declarer

    Public amLog As String = String.Empty

End Module
