// Stand-in for the .NET Framework workflow runtime, which Mono lacks and no registry serves:
// only the members that src/UiPath and its example call.
namespace System.Activities
{
    public abstract class Activity
    {
        protected internal abstract void Execute();
    }

    public static class WorkflowInvoker
    {
        public static void Invoke(Activity workflow) => workflow.Execute();
    }
}
