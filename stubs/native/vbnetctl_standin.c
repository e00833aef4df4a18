/* A plain stand-in for the controller VBNETCTL ("ＵＳＢ監視制御"), whose screens are not in the project: a program (no
   window) that starts the monitor 004 as machine N (1..5) the way the controller does, through the CAPDPCTDLL
   stand-in's own calls (linked against libcapdpctdll.so beside it):
   usage: vbnetctl_standin N   (run by ./run.sh VBNETDSP N)
   - registers as the controller (StartExec_Set(0, 3)), opens the shared map on the controller's side (version 0),
     marks the machine valid (OpenMap_SetBin(0, 0, N), count slot OpenMap_SetBin(3, N-1, 0)), sends 1 (connected) and
     keeps the controller's heartbeat (DspHelsGo(N-1));
   - starts `mono VBNETDSP.exe N` in its own folder (the program folder);
   - on Ctrl+C or SIGTERM sends 2, so that the monitor closes itself, and waits for it (the 2 goes once the monitor has
     sent its 1 and had two seconds to see the controller's 1: the monitor heeds a 2 only after that); when the monitor
     ends first it ends too; then it stops the heartbeat, closes the map and unregisters. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <signal.h>
#include <time.h>
#include <unistd.h>
#include <sys/wait.h>

int Dll_Start_Rtn(void);
int StartExec_Set(int version, int revision);
int EndExec_Set(void);
int Mapview_Open(int version, int revision);
int Mapview_Close(int version, int revision);
int OpenMap_SetBin(int typ, int no, int dt);
int OpenMap_Send(int no, int dt);
int OpenMap_Recv(int no);
int DspHelsGo(int no);
int DspHelsEnd(void);

static volatile sig_atomic_t stop;

static void on_stop(int sig) { stop = 1; }

int main(int argc, char **argv)
{
    char dir[4096], *slash;
    ssize_t l = readlink("/proc/self/exe", dir, sizeof dir - 1);
    int n = argc == 2 ? atoi(argv[1]) : 0, st;
    time_t up = 0;
    pid_t pid;
    if (n < 1 || n > 5) { fprintf(stderr, "usage: %s N   (machine number 1..5)\n", argv[0]); return 2; }
    if (l > 0 && (dir[l] = 0, slash = strrchr(dir, '/'))) { *slash = 0; if (chdir(dir)) perror(dir); }
    signal(SIGINT, on_stop);
    signal(SIGTERM, on_stop);
    Dll_Start_Rtn();
    StartExec_Set(0, 3);
    if (Mapview_Open(0, 3)) { fprintf(stderr, "shared map: open failed\n"); EndExec_Set(); return 1; }
    OpenMap_SetBin(0, 0, n);
    OpenMap_SetBin(3, n - 1, 0);
    OpenMap_Send(n - 1, 1);
    DspHelsGo(n - 1);
    if ((pid = fork()) == 0) {
        setpgid(0, 0);   /* Ctrl+C reaches the controller only; the monitor is closed through the map */
        execlp("mono", "mono", "VBNETDSP.exe", argv[1], (char *)NULL);
        perror("mono");
        _exit(127);
    }
    while (pid > 0 && waitpid(pid, &st, WNOHANG) == 0) {
        if (!up && OpenMap_Recv(n - 1) == 1) up = time(NULL);   /* the monitor said it started */
        if (stop && up && time(NULL) - up > 2) { OpenMap_Send(n - 1, 2); waitpid(pid, &st, 0); break; }
        usleep(200000);
    }
    DspHelsEnd();
    Mapview_Close(0, 3);
    EndExec_Set();
    return 0;
}
