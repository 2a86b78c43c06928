' Declares the state of a partial Windows Forms class: public Integer, Byte, Date and String
' fields, many in numbered groups of four or eight, plus private fields for a FrmStato reference,
' an Integer and a component container. Option Strict Off in this file allows implicit narrowing
' conversions and late binding in its code.
Option Strict Off
Option Explicit On 

Imports C1.Win.C1TrueDBGrid
Imports System.Data.SqlClient

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are public, so any code holding the form can read or overwrite them, and
    ''' nothing here validates the values.
    ''' </summary>
    Public iIDDipendente As Integer
    Public sDatiDipendente As String
    Public iAnnoRif As Integer
    ''' <summary>
    ''' As a Byte this holds only 0 to 255, and a larger value assigned to it overflows at run time.
    ''' </summary>
    Public iMeseRif As Byte
    Public iTabSelezionato As Integer
    Public iIDAssenzaPreCaricata1 As Integer
    Public iIDAssenzaPreCaricata2 As Integer
    Public iIDAssenzaPreCaricata3 As Integer
    Public iIDAssenzaPreCaricata4 As Integer
    Public iIDPermessoPreCaricato1 As Integer
    Public iIDPermessoPreCaricato2 As Integer
    Public iIDPermessoPreCaricato3 As Integer
    Public iIDPermessoPreCaricato4 As Integer
    Public iTotOreAutocertificatePreCaricate As Integer
    ''' <summary>
    ''' Date fields hold Date.MinValue until assigned.
    ''' </summary>
    Public dDataRif1PreCaricata1 As Date
    Public dDataRif2PreCaricata1 As Date
    Public dDataRif1PreCaricata2 As Date
    Public dDataRif2PreCaricata2 As Date
    Public dDataRif1PreCaricata3 As Date
    Public dDataRif2PreCaricata3 As Date
    Public dDataRif1PreCaricata4 As Date
    Public dDataRif2PreCaricata4 As Date
    Public dDataFD1 As Date
    Public dDataFD2 As Date
    Public dDataFD3 As Date
    Public dDataFD4 As Date
    Public dDataFD5 As Date
    Public dDataFD6 As Date
    Public dDataFD7 As Date
    Public dDataFD8 As Date
    Public dDataPermesso1 As Date
    Public dDataPermesso2 As Date
    Public dDataPermesso3 As Date
    Public dDataPermesso4 As Date
    ''' <summary>
    ''' These strings stay Nothing, not empty, until assigned.
    ''' </summary>
    Public sDalleOreP_1 As String
    Public sAlleOreP_1 As String
    Public sTotaleOreP_1 As String
    Public sDalleOreP_2 As String
    Public sAlleOreP_2 As String
    Public sTotaleOreP_2 As String
    Public sDalleOreP_3 As String
    Public sAlleOreP_3 As String
    Public sTotaleOreP_3 As String
    Public sDalleOreP_4 As String
    Public sAlleOreP_4 As String
    Public sTotaleOreP_4 As String
    Private oFrmStato As FrmStato
    Private iIDAssenzaIndeterminata As Integer
    Private components As System.ComponentModel.IContainer
End Class
