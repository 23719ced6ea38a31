// Does the workflow robot's part: runs the workflow that a file path maps to.
using System;
using System.Activities;
using UiPath;

static class RunWorkflow
{
    static void Main(string[] args)
    {
        var workflow = MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity(args[0]);
        if (workflow == null) Console.WriteLine("No workflow matches " + args[0]);
        else WorkflowInvoker.Invoke(workflow);
    }
}
