Imports System.IO.Compression
Imports System.Security.Cryptography

Partial Public Class FormRMS

End Class
