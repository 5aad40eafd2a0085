/*
 * Hands the arguments to MyApplication, which runs until the updater form closes.
 */
namespace RalveDorr
{
    using RalveDorr.My;
    using System;

    internal static class Program
    {
        [STAThread]
        private static void Main(string[] args)
        {
            MyProject.Application.Run(args);
        }
    }
}
