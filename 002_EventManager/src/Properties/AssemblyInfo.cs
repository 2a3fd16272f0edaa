using System.Runtime.CompilerServices;

// Utilities is internal; its example and tests reach it.
[assembly: InternalsVisibleTo("EventManagerExample")]
[assembly: InternalsVisibleTo("EventManager.Tests")]
