using System;
using System.Linq;
using System.Linq.Expressions;
using Xunit;

public class EventProviderTests
{
    // The runtime makes an event provider for a component's event interface when a handler is
    // added or removed; here each provider of the library is made the same way, over no component.
    [Theory]
    [InlineData(typeof(RDO.rdoEngineEvents_Event))]
    [InlineData(typeof(ConnectionDesignerRunMode.rdoConnectionEvents_Event))]
    [InlineData(typeof(MSDataReportLib.DMSDataReportEvents_Event))]
    [InlineData(typeof(StdFormat.IStdDataFormatEvents_Event))]
    public void RemovingAHandlerThatWasNeverAddedDoesNothing(Type eventInterfaceOfTheLibrary)
    {
        var providers = eventInterfaceOfTheLibrary.Assembly.GetTypes().Where(t => t.Name.EndsWith("_EventProvider")).ToList();
        Assert.NotEmpty(providers);
        foreach (Type provider in providers)
        {
            object instance = Activator.CreateInstance(provider, new object[] { null });
            foreach (var remove in provider.GetMethods().Where(m => m.Name.StartsWith("remove_")))
            {
                Type handlerType = remove.GetParameters()[0].ParameterType;
                var parameters = handlerType.GetMethod("Invoke").GetParameters().Select(p => Expression.Parameter(p.ParameterType));
                Delegate handler = Expression.Lambda(handlerType, Expression.Empty(), parameters).Compile();
                remove.Invoke(instance, new object[] { handler });
            }
        }
    }
}
