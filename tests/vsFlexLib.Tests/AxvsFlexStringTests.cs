using System;
using System.Reflection;
using System.Windows.Forms;
using AxvsFlexLib;
using Xunit;

/// <summary>
/// Before the string control exists, each member names itself and the kind of call
/// (Mono writes the exception as "kind:member", and a method call as "Invoke").
/// </summary>
public class AxvsFlexStringTests
{
    private static string Failure(Action call)
    {
        try
        {
            call();
        }
        catch (TargetInvocationException e) when (e.InnerException is AxHost.InvalidActiveXStateException)
        {
            return e.InnerException.ToString();
        }
        catch (AxHost.InvalidActiveXStateException e)
        {
            return e.ToString();
        }
        return "no exception";
    }

    [Fact]
    public void EveryMemberThrowsInvalidActiveXStateBeforeTheControlExists()
    {
        var text = new AxvsFlexString();
        var properties = typeof(AxvsFlexString).GetProperties(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly);
        foreach (var property in properties)
        {
            var value = property.PropertyType.IsValueType ? Activator.CreateInstance(property.PropertyType) : "";
            Assert.Equal("PropertyGet:" + property.Name, Failure(() => property.GetValue(text)));
            Assert.Equal("PropertySet:" + property.Name, Failure(() => property.SetValue(text, value)));
        }
        Assert.Equal(18, properties.Length);
        Assert.Equal("Invoke:AboutBox", Failure(text.AboutBox));
    }
}
