Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic
Imports System.Xml.Serialization
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading.Timer
Imports System.Net.Mail
Imports System.Drawing.Font

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
