/*
 * Stand-in for ClickOnce's ApplicationDeployment: Mono's System.Deployment holds no types and
 * there is no ClickOnce here, so the program is never network-deployed.
 */
using System;

namespace System.Deployment.Application
{
    public sealed class ApplicationDeployment
    {
        public static bool IsNetworkDeployed => false;

        /// <summary>Like the real one, only a network-deployed program has a current deployment.</summary>
        public static ApplicationDeployment CurrentDeployment =>
            throw new InvalidOperationException("Application identity is not set.");

        public Version CurrentVersion { get; private set; }
    }
}
