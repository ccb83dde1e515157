namespace DBNamespaceExample
{
    using System;
    using DBNamespaceLib;

    /// <summary>
    /// Example of DBNamespaceLib: the catalog server calls a notification on a sink it was
    /// advised, and the sink helper hands it to the handler set on it.
    /// </summary>
    internal static class Example
    {
        private static void Main()
        {
            IDBNamespaceEvents_SinkHelper helper = new IDBNamespaceEvents_SinkHelper();
            helper.m_OnObjectRenamedDelegate = (obj, name) => Console.WriteLine("{0} renamed: {1}", obj, name);

            // What the server does through its connection point:
            IDBNamespaceEvents sink = helper;
            sink.OnObjectRenamed("Table Accounts", "Accounts2");
        }
    }
}
