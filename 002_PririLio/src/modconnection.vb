' Gives the rest of the program the folder of its running assembly as one shared module-level
' path.
Imports System.IO.Path

Imports System.Reflection.Assembly

Public Module modconnection

    '------------------------------------------------------------------------------------
    'Constants
    '------------------------------------------------------------------------------------
    Private Const gcs_ApplicationTitle As String = "PririLio"

    '------------------------------------------------------------------------------------
    'Request Variables
    '------------------------------------------------------------------------------------
    Public sl_ApplicationPath As String = GetDirectoryName(GetExecutingAssembly.Location())

End Module
