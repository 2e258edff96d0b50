function dydt = atrpi(t, y, atrpc)
%ATRPI  Rates of change in an ATRP with an azo initiator I2 (reverse, SR&NI or ICAR ATRP),
%   with the chains tracked by length.
%   DYDT = ATRPI(T, Y, ATRPC) returns the column of the rates of change of Y at time T.
%
%   ATRPC holds 17 values, in this order:
%     1 N          longest chain tracked (3 x DPth)
%     2 [I2]0      3 [M]0         4 [Cu(I)]0     5 [Cu(II)]0    6 [RX]0
%     7 kact0      8 kdeact0      (activation and deactivation of the initiator RX)
%     9 ki         (addition of the radical R to monomer)
%    10 kact      11 kdeact       (activation and deactivation of the chains PnX)
%    12 kp        13 kt          14 kdc (decomposition of I2)
%    15 ktc        (termination of R with R)
%    16 te (end time, s)          17 tol
%
%   Y holds 9 + 2N concentrations: I2, M, RX, R, CuI, CuII, PX(1..N) (dormant chains),
%   P(1..N) (growing radicals), then D0, D1 and D2, the moments 0, 1 and 2 of the dead
%   chains. I2 gives two radicals R; a radical of length N does not propagate.

N = round(atrpc(1));
kact0 = atrpc(7);
kdeact0 = atrpc(8);
ki = atrpc(9);
kact = atrpc(10);
kdeact = atrpc(11);
kp = atrpc(12);
kt = atrpc(13);
kdc = atrpc(14);
ktc = atrpc(15);

y = y(:);
I2 = y(1);
M = y(2);
RX = y(3);
R = y(4);
CuI = y(5);
CuII = y(6);
PX = y(7:6+N);
P = y(7+N:6+2*N);

n = (1:N)';
Ptot = sum(P);
Q = sum(PX);
l1 = sum(n .* P);
l2 = sum(n.^2 .* P);

% Growth: R adds to monomer to make P(1); P(n) grows into P(n+1).
g = zeros(N, 1);
g(1) = ki*R*M - kp*M*P(1);
g(2:N-1) = kp*M*(P(1:N-2) - P(2:N-1));
g(N) = kp*M*P(N-1);

dI2 = -kdc*I2;
dM = -ki*R*M - kp*M*(Ptot - P(N));
dRX = -kact0*RX*CuI + kdeact0*R*CuII;
dR = 2*kdc*I2 + kact0*RX*CuI - kdeact0*R*CuII - ki*R*M - ktc*R^2 - kt*R*Ptot;
dCuI = -kact0*RX*CuI + kdeact0*R*CuII - kact*CuI*Q + kdeact*CuII*Ptot;
dPX = -kact*PX*CuI + kdeact*P*CuII;
dP = kact*PX*CuI - kdeact*P*CuII - kt*P*(R + Ptot) + g;
dD0 = kt*Ptot*(Ptot/2 + R);
dD1 = kt*l1*(Ptot + R);
dD2 = kt*(Ptot*l2 + l1^2 + R*l2);

dydt = [dI2; dM; dRX; dR; dCuI; -dCuI; dPX; dP; dD0; dD1; dD2];
end
