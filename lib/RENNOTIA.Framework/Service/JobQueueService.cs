using System;
using System.Collections.Generic;

namespace RENNOTIA.Framework.Service
{
    /// <summary>Work that components ask to run once the shell has started; the shell runs the queue then.</summary>
    public static class JobQueueService
    {
        static readonly Queue<Action> jobs = new Queue<Action>();

        public static void EnqueueJob(Action job) { lock (jobs) jobs.Enqueue(job); }

        public static int RunJobs()
        {
            int count = 0;
            while (true)
            {
                Action job;
                lock (jobs) { if (jobs.Count == 0) return count; job = jobs.Dequeue(); }
                job();
                count++;
            }
        }
    }
}
