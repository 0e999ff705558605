' Declares the delegate types that handlers must match to receive completion notifications from
' asynchronous calls to an XML web service, one delegate per operation. Each delegate takes the
' sender as Object plus an event-args class specific to that operation, from the valnero.xml
' namespace. A handler written for one operation therefore cannot be attached where another
' operation's delegate is expected. The delegates hold no state and require no call order. Option
' Strict Off permits late binding and implicit narrowing conversions here, while Option Explicit
' On still requires declared variables.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Handlers read the operation's outcome from the typed args in e rather than from sender, whose
''' static type is only Object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetFjolskylduCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetFjolskylduCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetFyrirtaeki_GrunnCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetFyrirtaeki_GrunnCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetHorfinna_GrunnCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetHorfinna_GrunnCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafn_GrunnBCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafn_GrunnBCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafn_GrunnCCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafn_GrunnCCompletedEventArgs)

''' <summary>
''' GetNafn_Grunn and its B, C, D and E variants each have their own delegate and args class, so
''' their results are typed separately even though the names share a stem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafn_GrunnCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafn_GrunnCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafn_GrunnDCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafn_GrunnDCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafn_GrunnECompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafn_GrunnECompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafn_NanarCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafn_NanarCompletedEventArgs)

''' <summary>
''' GetNafnaListi1 and GetNafnaListi are likewise distinct, and a handler for one does not match the
''' other's signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafnaListi1CompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafnaListi1CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetNafnaListiCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetNafnaListiCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub GetUtangards_GrunnCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.GetUtangards_GrunnCompletedEventArgs)

''' <summary>
''' Like every delegate above, this is a Sub, so a handler returns nothing and results reach it only
''' through the args object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As valnero.xml.HelloWorldCompletedEventArgs)
